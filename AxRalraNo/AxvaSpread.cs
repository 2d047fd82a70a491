/*
 * Exposes a hosted spreadsheet ActiveX control to Windows Forms code by forwarding each public
 * call to the ocx interface reference and returning whatever that interface returns. Every public
 * wrapper first checks that ocx is set and otherwise throws InvalidActiveXStateException naming
 * itself, so a call made before attach, or after a failed attach, fails with a descriptive
 * exception rather than a NullReferenceException. AxHost calls the lifecycle overrides:
 * AttachInterfaces fills ocx from GetOcx, CreateSink joins the control's event connection point to
 * an AxvaSpreadEventMulticaster through the cookie field, and DetachSink breaks that link. The
 * internal Raise methods are the managed end of that event path and hand event arguments to any
 * subscribed delegate.
 */
namespace AxRalraNo
{
    using System;
    using System.Windows.Forms;
    using System.Drawing;
    
    public partial class AxvaSpread: System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Starts nothing in managed code: the drag is entirely the control's work, and nothing is
        /// returned to show whether it began.
        /// </summary>
        public virtual void OLEDrag()
        {
            // The same guard opens every wrapper. ocx stays null until AttachInterfaces succeeds,
            // so this check turns a call made too early, or after a failed attach, into a
            // descriptive exception.
            if ((ocx == null))
            {
                // The exception carries the member name and MethodInvoke, so its message
                // identifies which wrapper was called and that it was a method call rather than a
                // property access.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OLEDrag", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.OLEDrag();
        }
        
        /// <summary>
        /// Column and row are forwarded unchanged. Any range check or numbering base belongs to the
        /// control, and its bool result is passed straight back.
        /// </summary>
        public virtual bool ReCalcCell(int col, int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReCalcCell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ReCalcCell(col, row);
        }
        
        /// <summary>
        /// Counterpart of AddCustomFunction and AddCustomFunctionExt further down. The name is
        /// forwarded as given and the control's bool is returned.
        /// </summary>
        public virtual bool RemoveCustomFunction(string funcName)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveCustomFunction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RemoveCustomFunction(funcName);
        }
        
        /// <summary>
        /// minArgs, maxArgs and flags are passed by reference, so the control can overwrite
        /// whatever the caller put in them. They use the same Int16, Int16 and Int32 types that
        /// AddCustomFunctionExt takes, so values read here can be passed back when registering a
        /// function again.
        /// </summary>
        public virtual bool GetCustomFunction(string funcName, ref System.Int16 minArgs, ref System.Int16 maxArgs, ref System.Int32 flags)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCustomFunction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetCustomFunction(funcName, ref minArgs, ref maxArgs, ref flags);
        }
        
        /// <summary>
        /// prevFuncName goes in by value, while funcName is by reference and can be written by the
        /// control. The returned bool is the only status this wrapper gives back.
        /// </summary>
        public virtual bool EnumCustomFunction(string prevFuncName, ref string funcName)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnumCustomFunction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.EnumCustomFunction(prevFuncName, ref funcName);
        }
        
        /// <summary>
        /// All three strings are forwarded untouched. This wrapper neither checks the paths nor
        /// opens any file itself, so problems surface only through the bool result or from the
        /// control.
        /// </summary>
        public virtual bool ExportToExcel(string fileName, string sheetName, string logFileName)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportToExcel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ExportToExcel(fileName, sheetName, logFileName);
        }
        
        /// <summary>
        /// workbookHandle is an Int16, the same type as the by-reference workbookHandle that
        /// GetExcelSheetList can fill. sheet is an object, so any value is marshaled to the control
        /// as a variant with no type check here.
        /// </summary>
        public virtual bool ImportExcelSheet(System.Int16 workbookHandle, object sheet)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ImportExcelSheet", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ImportExcelSheet(workbookHandle, sheet);
        }
        
        /// <summary>
        /// listCount and workbookHandle are by reference and can be overwritten by the control.
        /// varArray is passed by value, so this call cannot replace the caller's object reference.
        /// The replace flag and log file name are forwarded as given.
        /// </summary>
        public virtual bool GetExcelSheetList(string fileName, object varArray, ref System.Int16 listCount, string logFileName, ref System.Int16 workbookHandle, bool replace)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetExcelSheetList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetExcelSheetList(fileName, varArray, ref listCount, logFileName, ref workbookHandle, replace);
        }
        
        /// <summary>
        /// Returns the control's Int16 directly rather than a bool. Callers must interpret the
        /// number themselves, because this wrapper adds no mapping.
        /// </summary>
        public virtual System.Int16 IsExcelFile(string fileName)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsExcelFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsExcelFile(fileName);
        }
        
        /// <summary>
        /// The array goes through as a plain object, so no rank or element-type check happens in
        /// managed code. colLeft and rowTop are forwarded unchanged.
        /// </summary>
        public virtual bool SetArray(int colLeft, int rowTop, object varArray)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetArray(colLeft, rowTop, varArray);
        }
        
        /// <summary>
        /// varArray is not passed by reference, so the control cannot hand back a different object
        /// through this call. The bool result is returned unchanged.
        /// </summary>
        public virtual bool GetArray(int colLeft, int rowTop, object varArray)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetArray", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetArray(colLeft, rowTop, varArray);
        }
        
        /// <summary>
        /// The corners col,row and col2,row2 are forwarded in the order given, with no swapping if
        /// they are reversed. appendFlag and logFile also go through untouched.
        /// </summary>
        public virtual bool ExportRangeToHTML(int col, int row, int col2, int row2, string fileName, bool appendFlag, string logFile)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportRangeToHTML", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ExportRangeToHTML(col, row, col2, row2, fileName, appendFlag, logFile);
        }
        
        /// <summary>
        /// Same shape as ExportRangeToHTML but without range arguments, so the control alone
        /// decides the extent written.
        /// </summary>
        public virtual bool ExportToHTML(string fileName, bool appendFlag, string logFile)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExportToHTML", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ExportToHTML(fileName, appendFlag, logFile);
        }
        
        /// <summary>
        /// fontSize is an Int16, so a larger int needs an explicit cast, and in an unchecked
        /// context that cast wraps: 40000 becomes 40000 - 65536 = -25536. Colors are plain ints,
        /// and no System.Drawing.Color conversion is done here.
        /// </summary>
        public virtual bool SetTextTipAppearance(string fontName, System.Int16 fontSize, bool fontBold, bool fontItalic, int backColor, int foreColor)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetTextTipAppearance", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetTextTipAppearance(fontName, fontSize, fontBold, fontItalic, backColor, foreColor);
        }
        
        /// <summary>
        /// Mirrors SetTextTipAppearance. All six arguments are by reference, so one call lets the
        /// control write every setting back into the caller's variables, which have the types
        /// SetTextTipAppearance accepts.
        /// </summary>
        public virtual bool GetTextTipAppearance(ref string fontName, ref System.Int16 fontSize, ref bool fontBold, ref bool fontItalic, ref int backColor, ref int foreColor)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetTextTipAppearance", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTextTipAppearance(ref fontName, ref fontSize, ref fontBold, ref fontItalic, ref backColor, ref foreColor);
        }
        
        /// <summary>
        /// This text setter returns nothing, so no result confirms that the control accepted the
        /// six strings.
        /// </summary>
        public virtual void SetCalText(string shortDays, string longDays, string shortMonths, string longMonths, string okText, string cancelText)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCalText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetCalText(shortDays, longDays, shortMonths, longMonths, okText, cancelText);
        }
        
        /// <summary>
        /// Uses the control's typed setter rather than SetText, so the value arrives as a 32-bit
        /// integer instead of a variant.
        /// </summary>
        public virtual bool SetInteger(int col, int row, int value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetInteger", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetInteger(col, row, value);
        }
        
        /// <summary>
        /// value is by reference: the caller's variable is passed in and the control can overwrite
        /// it. The bool comes back alongside it.
        /// </summary>
        public virtual bool GetInteger(int col, int row, ref int value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetInteger", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetInteger(col, row, ref value);
        }
        
        /// <summary>
        /// Typed counterpart of SetInteger for doubles. No rounding or range check is applied
        /// before the call.
        /// </summary>
        public virtual bool SetFloat(int col, int row, double value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFloat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetFloat(col, row, value);
        }
        
        /// <summary>
        /// As with GetInteger, value is by reference and the control can replace it.
        /// </summary>
        public virtual bool GetFloat(int col, int row, ref double value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFloat", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFloat(col, row, ref value);
        }
        
        /// <summary>
        /// The four colors go in as odd back, odd fore, even back, even fore. Nothing here checks
        /// that order, so swapped arguments reach the control as given.
        /// </summary>
        public virtual bool SetOddEvenRowColor(int clrBackOdd, int clrForeOdd, int clrBackEven, int clrForeEven)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetOddEvenRowColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetOddEvenRowColor(clrBackOdd, clrForeOdd, clrBackEven, clrForeEven);
        }
        
        /// <summary>
        /// Uses the same four-color order as SetOddEvenRowColor, each by reference, so values read
        /// here line up argument for argument with that setter.
        /// </summary>
        public virtual bool GetOddEvenRowColor(ref int clrBackOdd, ref int clrForeOdd, ref int clrBackEven, ref int clrForeEven)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetOddEvenRowColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetOddEvenRowColor(ref clrBackOdd, ref clrForeOdd, ref clrBackEven, ref clrForeEven);
        }
        
        /// <summary>
        /// action and key are Int16, and the two modifiers are separate bools. Shift and Ctrl are
        /// therefore not packed into key by this wrapper.
        /// </summary>
        public virtual bool SetActionKey(System.Int16 action, bool fShift, bool fCtrl, System.Int16 key)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetActionKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetActionKey(action, fShift, fCtrl, key);
        }
        
        /// <summary>
        /// action goes in by value, while the two modifiers and the key come back through the three
        /// by-reference arguments.
        /// </summary>
        public virtual bool GetActionKey(System.Int16 action, ref bool fShift, ref bool fCtrl, ref System.Int16 key)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetActionKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetActionKey(action, ref fShift, ref fCtrl, ref key);
        }
        
        /// <summary>
        /// A twip is 1/1440 inch. The row is passed along with the twips count, and because the
        /// method returns nothing, the converted height arrives only through the by-reference
        /// rowHeight.
        /// </summary>
        public virtual void TwipsToRowHeight(int row, int twips, ref float rowHeight)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TwipsToRowHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.TwipsToRowHeight(row, twips, ref rowHeight);
        }
        
        /// <summary>
        /// Unlike TwipsToRowHeight, no column index is passed, and the result comes back through
        /// colWidth by reference. For example, 1440 twips is one inch.
        /// </summary>
        public virtual void TwipsToColWidth(int twips, ref float colWidth)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TwipsToColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.TwipsToColWidth(twips, ref colWidth);
        }
        
        /// <summary>
        /// var is an object, so strings, numbers or dates all pass through as variants. Unlike the
        /// typed SetInteger and SetFloat, this returns no bool.
        /// </summary>
        public virtual void SetText(int col, int row, object var)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetText(col, row, var);
        }
        
        /// <summary>
        /// Stores an int against the given row; GetRowItemData is the matching read.
        /// </summary>
        public virtual void SetRowItemData(int row, int value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetRowItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetRowItemData(row, value);
        }
        
        /// <summary>
        /// refStyle is forwarded as a raw Int16 with no enum check; GetRefStyle returns the same
        /// type.
        /// </summary>
        public virtual void SetRefStyle(System.Int16 refStyle)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetRefStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetRefStyle(refStyle);
        }
        
        /// <summary>
        /// maxIterations is an Int16, so at most 32767 can be passed; maxChange is forwarded as a
        /// double. GetIteration reads the same pair back by reference.
        /// </summary>
        public virtual void SetIteration(bool iteration, System.Int16 maxIterations, double maxChange)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetIteration", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetIteration(iteration, maxIterations, maxChange);
        }
        
        /// <summary>
        /// Takes no row or column, unlike SetRowItemData and SetColItemData; GetItemData is the
        /// matching read.
        /// </summary>
        public virtual void SetItemData(int value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetItemData(value);
        }
        
        /// <summary>
        /// The value goes through as an object. GetDataFillData reads back and takes an explicit
        /// varType argument.
        /// </summary>
        public virtual bool SetDataFillData(object var)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDataFillData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetDataFillData(var);
        }
        
        /// <summary>
        /// Both name and value are forwarded as strings; GetCustomName and QueryCustomName are the
        /// reads.
        /// </summary>
        public virtual bool SetCustomName(string name, string value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCustomName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetCustomName(name, value);
        }
        
        /// <summary>
        /// Column-based counterpart of SetRowItemData, read back through GetColItemData.
        /// </summary>
        public virtual void SetColItemData(int col, int value)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetColItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetColItemData(col, value);
        }
        
        /// <summary>
        /// dirty is forwarded as given, so both true and false reach the control; GetCellDirtyFlag
        /// reads the flag back.
        /// </summary>
        public virtual bool SetCellDirtyFlag(int col, int row, bool dirty)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCellDirtyFlag", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetCellDirtyFlag(col, row, dirty);
        }
        
        /// <summary>
        /// dataOnly is forwarded as given. LoadFromFile is the matching load and takes only a file
        /// name.
        /// </summary>
        public virtual bool SaveToFile(string fileName, bool dataOnly)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveToFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SaveToFile(fileName, dataOnly);
        }
        
        /// <summary>
        /// Paired with LoadTabFile. Neither wrapper touches the file system itself; the control
        /// does the reading and writing.
        /// </summary>
        public virtual bool SaveTabFile(string fileName)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveTabFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SaveTabFile(fileName);
        }
        
        /// <summary>
        /// Opposite direction to TwipsToRowHeight. height is a float here, while get_RowHeight
        /// returns a double, so a value read from that property needs an explicit (float) cast
        /// before it can be passed in.
        /// </summary>
        public virtual void RowHeightToTwips(int row, float height, ref int twips)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowHeightToTwips", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RowHeightToTwips(row, height, ref twips);
        }
        
        /// <summary>
        /// Reads a file written by SaveTabFile or another source; the path goes to the control
        /// unchecked.
        /// </summary>
        public virtual bool LoadTabFile(string fileName)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadTabFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.LoadTabFile(fileName);
        }
        
        /// <summary>
        /// Only the file name is passed. There is no dataOnly flag here, unlike SaveToFile.
        /// </summary>
        public virtual bool LoadFromFile(string fileName)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFromFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.LoadFromFile(fileName);
        }
        
        /// <summary>
        /// partial is forwarded unchanged, and this wrapper adds no scroll or layout logic of its
        /// own.
        /// </summary>
        public virtual bool IsVisible(int col, int row, bool partial)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsVisible(col, row, partial);
        }
        
        /// <summary>
        /// The formula text is checked by the control; nothing is parsed in managed code.
        /// </summary>
        public virtual bool IsFormulaValid(string formula)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsFormulaValid", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsFormulaValid(formula);
        }
        
        /// <summary>
        /// Column and row are forwarded unchanged, and the control's bool is returned.
        /// </summary>
        public virtual bool IsCellSelected(int col, int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsCellSelected", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsCellSelected(col, row);
        }
        
        /// <summary>
        /// var is by reference, so the control can replace the caller's object with a variant of
        /// any type. Callers should test its runtime type rather than assume a string.
        /// </summary>
        public virtual bool GetText(int col, int row, ref object var)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetText(col, row, ref var);
        }
        
        /// <summary>
        /// Reads the int stored by SetRowItemData for this row.
        /// </summary>
        public virtual int GetRowItemData(int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRowItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetRowItemData(row);
        }
        
        /// <summary>
        /// Returns the raw Int16 that SetRefStyle accepts, with no enum mapping.
        /// </summary>
        public virtual System.Int16 GetRefStyle()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRefStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetRefStyle();
        }
        
        /// <summary>
        /// selPrev goes in by value and an int comes back, so the result of one call can be
        /// supplied as selPrev to the next.
        /// </summary>
        public virtual int GetMultiSelItem(int selPrev)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMultiSelItem", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetMultiSelItem(selPrev);
        }
        
        /// <summary>
        /// Both coordinates come back through col and row by reference. There is no result flag, so
        /// after the call the variables hold whatever the control wrote, or the caller's own values
        /// if it wrote nothing.
        /// </summary>
        public virtual void GetLastValidCell(ref int col, ref int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLastValidCell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.GetLastValidCell(ref col, ref row);
        }
        
        /// <summary>
        /// Unlike SetIteration, the bool here is the return value rather than an argument. The
        /// by-reference pair matches SetIteration's last two arguments in type and order.
        /// </summary>
        public virtual bool GetIteration(ref System.Int16 maxIterations, ref double maxChange)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetIteration", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetIteration(ref maxIterations, ref maxChange);
        }
        
        /// <summary>
        /// Reads the value stored by SetItemData; no row or column is involved.
        /// </summary>
        public virtual int GetItemData()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetItemData();
        }
        
        /// <summary>
        /// Same by-reference pattern as GetLastValidCell, with no result flag.
        /// </summary>
        public virtual void GetFirstValidCell(ref int col, ref int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFirstValidCell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.GetFirstValidCell(ref col, ref row);
        }
        
        /// <summary>
        /// varType is an Int16 passed by value next to the by-reference var, and the control can
        /// replace var.
        /// </summary>
        public virtual bool GetDataFillData(ref object var, System.Int16 varType)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDataFillData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDataFillData(ref var, varType);
        }
        
        /// <summary>
        /// Shares its exact signature with QueryCustomName; any difference between the two lies in
        /// the control.
        /// </summary>
        public virtual string GetCustomName(string name)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCustomName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetCustomName(name);
        }
        
        /// <summary>
        /// Takes and returns a string just as GetCustomName does.
        /// </summary>
        public virtual string QueryCustomName(string name)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryCustomName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.QueryCustomName(name);
        }
        
        /// <summary>
        /// Reads the int stored by SetColItemData for this column.
        /// </summary>
        public virtual int GetColItemData(int col)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetColItemData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetColItemData(col);
        }
        
        /// <summary>
        /// width and height come back by reference with no result flag, in whatever units the
        /// control uses.
        /// </summary>
        public virtual void GetClientArea(ref int width, ref int height)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetClientArea", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.GetClientArea(ref width, ref height);
        }
        
        /// <summary>
        /// col and row go in by value. x, y, width and height are by reference and can be
        /// overwritten, and the control's bool is returned alongside them.
        /// </summary>
        public virtual bool GetCellPos(int col, int row, ref int x, ref int y, ref int width, ref int height)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCellPos", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetCellPos(col, row, ref x, ref y, ref width, ref height);
        }
        
        /// <summary>
        /// The argument order differs from GetCellPos: the by-reference outputs col and row come
        /// first, and the inputs x and y come last.
        /// </summary>
        public virtual void GetCellFromScreenCoord(ref int col, ref int row, int x, int y)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCellFromScreenCoord", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.GetCellFromScreenCoord(ref col, ref row, x, y);
        }
        
        /// <summary>
        /// Reads the flag that SetCellDirtyFlag writes for the same column and row.
        /// </summary>
        public virtual bool GetCellDirtyFlag(int col, int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCellDirtyFlag", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetCellDirtyFlag(col, row);
        }
        
        /// <summary>
        /// Same by-reference pattern as GetFirstValidCell and GetLastValidCell.
        /// </summary>
        public virtual void GetBottomRightCell(ref int col, ref int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetBottomRightCell", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.GetBottomRightCell(ref col, ref row);
        }
        
        /// <summary>
        /// width is a float, while get_ColWidth returns a double. A width read there needs an
        /// explicit (float) cast, which keeps only about seven significant digits.
        /// </summary>
        public virtual void ColWidthToTwips(float width, ref int twips)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColWidthToTwips", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ColWidthToTwips(width, ref twips);
        }
        
        /// <summary>
        /// Returns the control's string for the given number; nothing is cached here.
        /// </summary>
        public virtual string ColNumberToLetter(int headerNumber)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ColNumberToLetter", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ColNumberToLetter(headerNumber);
        }
        
        /// <summary>
        /// The CF methods that read parameters take an Int16 param index. This one instead takes
        /// the result as an object and returns nothing.
        /// </summary>
        public virtual void CFSetResult(object var)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFSetResult", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CFSetResult(var);
        }
        
        /// <summary>
        /// Returns the control's string for the given param index.
        /// </summary>
        public virtual string CFGetStringParam(System.Int16 param)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFGetStringParam", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CFGetStringParam(param);
        }
        
        /// <summary>
        /// Four values come back by reference for one param index, with no result flag.
        /// CFGetParamInfo, which reports a type and status for an index, is the CF wrapper here
        /// that returns such information.
        /// </summary>
        public virtual void CFGetRangeParam(System.Int16 param, ref int col, ref int row, ref int col2, ref int row2)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFGetRangeParam", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CFGetRangeParam(param, ref col, ref row, ref col2, ref row2);
        }
        
        /// <summary>
        /// type and status are by reference, and the bool result is returned alongside them.
        /// </summary>
        public virtual bool CFGetParamInfo(System.Int16 param, ref System.Int16 type, ref System.Int16 status)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFGetParamInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CFGetParamInfo(param, ref type, ref status);
        }
        
        /// <summary>
        /// Returns the control's int for the given param index unchanged.
        /// </summary>
        public virtual int CFGetLongParam(System.Int16 param)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFGetLongParam", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CFGetLongParam(param);
        }
        
        /// <summary>
        /// Returns a double and also lets the control write paramValue by reference, unlike
        /// CFGetDoubleParam, which only returns.
        /// </summary>
        public virtual double CFGetDoubleParamExt(System.Int16 param, ref double paramValue)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFGetDoubleParamExt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CFGetDoubleParamExt(param, ref paramValue);
        }
        
        /// <summary>
        /// Return-only form of CFGetDoubleParamExt.
        /// </summary>
        public virtual double CFGetDoubleParam(System.Int16 param)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFGetDoubleParam", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CFGetDoubleParam(param);
        }
        
        /// <summary>
        /// Single-cell counterpart of CFGetRangeParam, which writes only col and row.
        /// </summary>
        public virtual void CFGetCellParam(System.Int16 param, ref int col, ref int row)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CFGetCellParam", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CFGetCellParam(param, ref col, ref row);
        }
        
        /// <summary>
        /// minParamCnt and maxParamCnt are Int16 and flags is an int, the same types
        /// GetCustomFunction hands back, so a registration read there can be repeated here.
        /// </summary>
        public virtual bool AddCustomFunctionExt(string functionName, System.Int16 minParamCnt, System.Int16 maxParamCnt, int flags)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCustomFunctionExt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddCustomFunctionExt(functionName, minParamCnt, maxParamCnt, flags);
        }
        
        /// <summary>
        /// Takes one parameter count instead of a minimum and a maximum, and no flags.
        /// </summary>
        public virtual bool AddCustomFunction(string functionName, System.Int16 parameterCnt)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCustomFunction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddCustomFunction(functionName, parameterCnt);
        }
        
        /// <summary>
        /// Takes a stdole.StdPicture directly, while get_TypeCheckPicture returns a
        /// System.Drawing.Image. The caller must therefore supply a COM picture object here, not a
        /// managed Image.
        /// </summary>
        public virtual void set_TypeCheckPicture(short index, stdole.StdPicture param0)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_TypeCheckPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_TypeCheckPicture(index, param0);
        }
        
        /// <summary>
        /// AxHost.GetPictureFromIPicture converts the COM picture the control returns, so callers
        /// receive a System.Drawing.Image.
        /// </summary>
        public virtual System.Drawing.Image get_TypeCheckPicture(short index)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TypeCheckPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ((System.Drawing.Image)(System.Windows.Forms.AxHost.GetPictureFromIPicture(ocx.get_TypeCheckPicture(index))));
        }
        
        /// <summary>
        /// nIndex is a short, and the order uses the RalraNo.SortKeyOrderConstants enum, so no
        /// numeric check is needed here.
        /// </summary>
        public virtual void set_SortKeyOrder(short nIndex, RalraNo.SortKeyOrderConstants param0)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_SortKeyOrder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_SortKeyOrder(nIndex, param0);
        }
        
        /// <summary>
        /// Returns the enum value for the given index straight from the control.
        /// </summary>
        public virtual RalraNo.SortKeyOrderConstants get_SortKeyOrder(short nIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_SortKeyOrder", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_SortKeyOrder(nIndex);
        }
        
        /// <summary>
        /// Takes the same short nIndex as set_SortKeyOrder, so a key and its order are set by two
        /// calls with matching indexes.
        /// </summary>
        public virtual void set_SortKey(short nIndex, int param0)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_SortKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_SortKey(nIndex, param0);
        }
        
        /// <summary>
        /// Reads back the int key for the given index.
        /// </summary>
        public virtual int get_SortKey(short nIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_SortKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_SortKey(nIndex);
        }
        
        /// <summary>
        /// C# has no named indexed properties, so this indexed value is exposed as a get_ and set_
        /// method pair. lRow is an int and the height a double.
        /// </summary>
        public virtual void set_RowHeight(int lRow, double param0)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_RowHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_RowHeight(lRow, param0);
        }
        
        /// <summary>
        /// Getter half of the pair with set_RowHeight, returning a double.
        /// </summary>
        public virtual double get_RowHeight(int lRow)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_RowHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_RowHeight(lRow);
        }
        
        /// <summary>
        /// Same indexed get_/set_ pattern as set_RowHeight, keyed by row.
        /// </summary>
        public virtual void set_MaxTextRowHeight(int lRow, double param0)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_MaxTextRowHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MaxTextRowHeight(lRow, param0);
        }
        
        /// <summary>
        /// Returns the double for the given row straight from the control.
        /// </summary>
        public virtual double get_MaxTextRowHeight(int lRow)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MaxTextRowHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_MaxTextRowHeight(lRow);
        }
        
        /// <summary>
        /// Column-keyed counterpart of set_MaxTextRowHeight.
        /// </summary>
        public virtual void set_MaxTextColWidth(int lCol, double param0)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_MaxTextColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MaxTextColWidth(lCol, param0);
        }
        
        /// <summary>
        /// Returns the double for the given column straight from the control.
        /// </summary>
        public virtual double get_MaxTextColWidth(int lCol)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MaxTextColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_MaxTextColWidth(lCol);
        }
        
        /// <summary>
        /// The width is a double here but a float in ColWidthToTwips, so converting between them
        /// needs a cast.
        /// </summary>
        public virtual void set_ColWidth(int lCol, double param0)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_ColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_ColWidth(lCol, param0);
        }
        
        /// <summary>
        /// Getter half of the pair with set_ColWidth.
        /// </summary>
        public virtual double get_ColWidth(int lCol)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ColWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_ColWidth(lCol);
        }
        
        /// <summary>
        ///Creates a connection between the control's connection point and the
        ///control's event-multicaster.</summary>
        protected override void CreateSink()
        {
            // Both steps share one try. If creating the cookie throws, eventMulticaster is already
            // assigned but cookie keeps its previous value, and the control's events do not reach
            // the multicaster.
            try
            {
                // The multicaster is built first because the cookie constructor needs it as the
                // sink object. It receives this control as its constructor argument.
                this.eventMulticaster = new AxvaSpreadEventMulticaster(this);
                // ConnectionPointCookie finds the connection point on ocx for the _DSpreadEvents
                // interface and advises the multicaster on it. The cookie is kept so DetachSink
                // can undo that link.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(RalraNo._DSpreadEvents));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        ///Disconnects the connection between the control's connection point and
        ///the control's event-multicaster.</summary>
        protected override void DetachSink()
        {
            // Any exception from Disconnect, including one caused by a cookie that was never
            // created, is caught and dropped, so teardown continues.
            try
            {
                // Unadvises the sink that CreateSink registered.
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// AxHost calls this once the control instance exists. The wrappers above stay unusable
        /// until it sets ocx.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // The cast throws if the object from GetOcx does not implement _DSpreadSheet. The
                // catch then leaves ocx as it was, so every wrapper keeps failing its null guard.
                this.ocx = ((RalraNo._DSpreadSheet)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }

        ///<summary>
        ///Raises the event
        ///</summary>
        internal void RaiseOnMouseUpEvent(object sender, _DSpreadEvents_MouseUpEvent e)
        {
            // An event delegate field is null when nothing is subscribed, so invoking it without
            // this check would throw NullReferenceException.
            if ((mouseUpEventHandler != null))
            {
                // sender and e are passed on unchanged, so handlers see exactly the arguments the
                // caller supplied.
                mouseUpEventHandler(sender, e);
            }
        }
        
        ///<summary>
        ///Raises the event
        ///</summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DSpreadEvents_MouseMoveEvent e)
        {
            // Same null check as the mouse-up raiser; with no subscriber, the event is silently
            // dropped.
            if ((mouseMoveEventHandler != null))
            {
                // Invokes every handler in the delegate's invocation list, in subscription order.
                mouseMoveEventHandler(sender, e);
            }
        }
        
        ///<summary>
        ///Raises the event
        ///</summary>
        internal void RaiseOnMouseDownEvent(object sender, _DSpreadEvents_MouseDownEvent e)
        {
            // With no subscriber the call does nothing, which is the expected outcome rather than
            // an error.
            if ((mouseDownEventHandler != null))
            {
                // Any exception thrown by a handler propagates to this method's caller.
                mouseDownEventHandler(sender, e);
            }
        }
        
        ///<summary>
        ///Raises the event
        ///</summary>
        internal void RaiseOnKeyUpEvent(object sender, _DSpreadEvents_KeyUpEvent e)
        {
            // The null check prevents a NullReferenceException when nothing is subscribed to
            // key-up.
            if ((keyUpEventHandler != null))
            {
                // Forwards the caller's sender and event arguments to the subscribed handlers
                // unchanged.
                keyUpEventHandler(sender, e);
            }
        }
    }
}
