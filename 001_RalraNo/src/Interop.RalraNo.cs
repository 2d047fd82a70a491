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
        
        [DispId(218)]
        double get_MaxTextColWidth(System.Int32 lCol);
        
        [DispId(218)]
        void set_MaxTextColWidth(System.Int32 lCol, double p1);
        
        [DispId(219)]
        double get_MaxTextRowHeight(System.Int32 lRow);
        
        [DispId(219)]
        void set_MaxTextRowHeight(System.Int32 lRow, double p1);
        
        [DispId(220)]
        double get_RowHeight(System.Int32 lRow);
        
        [DispId(220)]
        void set_RowHeight(System.Int32 lRow, double p1);
        
        [DispId(221)]
        System.Int32 get_SortKey(System.Int16 nIndex);
        
        [DispId(221)]
        void set_SortKey(System.Int16 nIndex, System.Int32 p1);
        
        [DispId(222)]
        RalraNo.SortKeyOrderConstants get_SortKeyOrder(System.Int16 nIndex);
        
        [DispId(222)]
        void set_SortKeyOrder(System.Int16 nIndex, RalraNo.SortKeyOrderConstants p1);
        
        [DispId(223)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdPicture get_TypeCheckPicture(System.Int16 Index);
        
        [DispId(223)]
        void set_TypeCheckPicture(System.Int16 Index, [MarshalAs(UnmanagedType.Interface)] 
                                  stdole.StdPicture p1);
        
        [DispId(224)]
        bool AddCustomFunction([MarshalAs(UnmanagedType.BStr)] string FunctionName, System.Int16 ParameterCnt);
        
        [DispId(225)]
        bool AddCustomFunctionExt([MarshalAs(UnmanagedType.BStr)] string FunctionName, System.Int16 MinParamCnt, System.Int16 MaxParamCnt, System.Int32 Flags);
        
        [DispId(226)]
        void CFGetCellParam(System.Int16 Param, ref System.Int32 Col, ref System.Int32 Row);
        
        [DispId(227)]
        double CFGetDoubleParam(System.Int16 Param);
        
        [DispId(228)]
        double CFGetDoubleParamExt(System.Int16 Param, ref double ParamValue);
        
        [DispId(229)]
        System.Int32 CFGetLongParam(System.Int16 Param);
        
        [DispId(230)]
        bool CFGetParamInfo(System.Int16 Param, ref System.Int16 Type, ref System.Int16 Status);
        
        [DispId(231)]
        void CFGetRangeParam(System.Int16 Param, ref System.Int32 Col, ref System.Int32 Row, ref System.Int32 Col2, ref System.Int32 Row2);
        
        [DispId(232)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string CFGetStringParam(System.Int16 Param);
        
        [DispId(233)]
        void CFSetResult([MarshalAs(UnmanagedType.Struct)] object Var);
        
        [DispId(234)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ColNumberToLetter(System.Int32 HeaderNumber);
        
        [DispId(235)]
        void ColWidthToTwips(float Width, ref System.Int32 Twips);
        
        [DispId(236)]
        void GetBottomRightCell(ref System.Int32 Col, ref System.Int32 Row);
        
        [DispId(237)]
        bool GetCellDirtyFlag(System.Int32 Col, System.Int32 Row);
        
        [DispId(238)]
        void GetCellFromScreenCoord(ref System.Int32 Col, ref System.Int32 Row, System.Int32 x, System.Int32 y);
        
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
        
        [DispId(249)]
        System.Int32 GetMultiSelItem(System.Int32 SelPrev);
        
        [DispId(250)]
        System.Int16 GetRefStyle();
        
        [DispId(251)]
        System.Int32 GetRowItemData(System.Int32 Row);
        
        [DispId(252)]
        bool GetText(System.Int32 Col, System.Int32 Row, [MarshalAs(UnmanagedType.Struct)] 
                     ref object Var);
        
        [DispId(253)]
        bool IsCellSelected(System.Int32 Col, System.Int32 Row);
        
        [DispId(254)]
        bool IsFormulaValid([MarshalAs(UnmanagedType.BStr)] string Formula);
        
        [DispId(255)]
        bool IsVisible(System.Int32 Col, System.Int32 Row, bool Partial);
        
        [DispId(256)]
        bool LoadFromFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(257)]
        bool LoadTabFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(258)]
        void RowHeightToTwips(System.Int32 Row, float Height, ref System.Int32 Twips);
        
        [DispId(259)]
        bool SaveTabFile([MarshalAs(UnmanagedType.BStr)] string FileName);

        [DispId(260)]
        bool SaveToFile([MarshalAs(UnmanagedType.BStr)] string FileName, bool DataOnly);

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
        
        [DispId(269)]
        void SetText(System.Int32 Col, System.Int32 Row, [MarshalAs(UnmanagedType.Struct)] object Var);
        
        [DispId(270)]
        void TwipsToColWidth(System.Int32 Twips, ref float ColWidth);
        
        [DispId(271)]
        void TwipsToRowHeight(System.Int32 Row, System.Int32 Twips, ref float RowHeight);
        
        [DispId(292)]
        bool GetActionKey(System.Int16 Action, ref bool fShift, ref bool fCtrl, ref System.Int16 Key);
        
        [DispId(293)]
        bool SetActionKey(System.Int16 Action, bool fShift, bool fCtrl, System.Int16 Key);
        
        [DispId(294)]
        bool GetOddEvenRowColor(ref System.Int32 clrBackOdd, ref System.Int32 clrForeOdd, ref System.Int32 clrBackEven, ref System.Int32 clrForeEven);

        [DispId(295)]
        bool SetOddEvenRowColor(System.Int32 clrBackOdd, System.Int32 clrForeOdd, System.Int32 clrBackEven, System.Int32 clrForeEven);
        
        [DispId(296)]
        bool GetFloat(System.Int32 Col, System.Int32 Row, ref double Value);

        [DispId(297)]
        bool SetFloat(System.Int32 Col, System.Int32 Row, double Value);
        
        [DispId(298)]
        bool GetInteger(System.Int32 Col, System.Int32 Row, ref System.Int32 Value);
        
        [DispId(299)]
        bool SetInteger(System.Int32 Col, System.Int32 Row, System.Int32 Value);
        
        [DispId(300)]
        void SetCalText([MarshalAs(UnmanagedType.BStr)] string ShortDays, 
                        [MarshalAs(UnmanagedType.BStr)] string LongDays, 
                        [MarshalAs(UnmanagedType.BStr)] string ShortMonths, 
                        [MarshalAs(UnmanagedType.BStr)] string LongMonths,
                        [MarshalAs(UnmanagedType.BStr)] string OkText, 
                        [MarshalAs(UnmanagedType.BStr)] string CancelText);
        
        [DispId(301)]
        bool GetTextTipAppearance([MarshalAs(UnmanagedType.BStr)] 
                                  ref string FontName, ref System.Int16 FontSize, ref bool FontBold, ref bool FontItalic, ref System.Int32 BackColor, ref System.Int32 ForeColor);
        
        [DispId(302)]
        bool SetTextTipAppearance([MarshalAs(UnmanagedType.BStr)] string FontName, System.Int16 FontSize, bool FontBold, bool FontItalic, System.Int32 BackColor, System.Int32 ForeColor);
        
        [DispId(303)]
        bool ExportToHTML([MarshalAs(UnmanagedType.BStr)] string FileName, bool AppendFlag, [MarshalAs(UnmanagedType.BStr)] string LogFile);
        
        [DispId(304)]
        bool ExportRangeToHTML(System.Int32 Col, System.Int32 Row, System.Int32 Col2, System.Int32 Row2, [MarshalAs(UnmanagedType.BStr)] string FileName, bool AppendFlag, [MarshalAs(UnmanagedType.BStr)] string LogFile);

        [DispId(305)]
        bool GetArray(System.Int32 ColLeft, System.Int32 RowTop, [MarshalAs(UnmanagedType.Struct)] object VarArray);
        
        [DispId(306)]
        bool SetArray(System.Int32 ColLeft, System.Int32 RowTop, [MarshalAs(UnmanagedType.Struct)] object VarArray);
        
        [DispId(307)]
        System.Int16 IsExcelFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(308)]
        bool GetExcelSheetList([MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.Struct)] object VarArray, ref System.Int16 ListCount, [MarshalAs(UnmanagedType.BStr)] string LogFileName, ref System.Int16 WorkbookHandle, bool Replace);
        
        [DispId(309)]
        bool ImportExcelSheet(System.Int16 WorkbookHandle, [MarshalAs(UnmanagedType.Struct)] object Sheet);
        
        [DispId(310)]
        bool ExportToExcel([MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.BStr)] string SheetName, [MarshalAs(UnmanagedType.BStr)] string LogFileName);
        
        [DispId(311)]
        bool EnumCustomFunction([MarshalAs(UnmanagedType.BStr)] string PrevFuncName, [MarshalAs(UnmanagedType.BStr)] ref string FuncName);
        
        [DispId(312)]
        bool GetCustomFunction([MarshalAs(UnmanagedType.BStr)] string FuncName, ref System.Int16 MinArgs, ref System.Int16 MaxArgs, ref System.Int32 Flags);
        
        [DispId(313)]
        bool RemoveCustomFunction([MarshalAs(UnmanagedType.BStr)] string FuncName);
        
        [DispId(314)]
        bool ReCalcCell(System.Int32 Col, System.Int32 Row);
        
        [DispId(316)]
        void OLEDrag();
        
        [DispId(-550)]
        void Refresh();
        
        [DispId(-552)]
        void AboutBox();
    }
}
