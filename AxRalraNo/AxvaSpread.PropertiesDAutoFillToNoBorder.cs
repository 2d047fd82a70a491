/*
 * Exposes a consecutive block of the hosted ActiveX control's properties, dispatch IDs 37 through
 * 75, as .NET properties on the AxHost-derived wrapper class. Every accessor first checks the
 * shared ocx field and throws InvalidActiveXStateException when no control interface is attached.
 * The exception carries the public property name and whether a get or a set failed. Otherwise the
 * accessor forwards the read or write to the same-named member of ocx; CtlEditMode is the one
 * exception and maps to EditMode. Nothing is cached, so each get returns the control's current
 * value, and the four color properties convert between System.Drawing.Color and OLE color
 * integers. Warning 1591 for public members without XML documentation is disabled here and
 * restored at the end of the file.
 */
#pragma warning disable 1591

namespace AxRalraNo {
    
    
    public partial class AxvaSpread : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Gets or sets the DAutoFill
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DAutoFill {
            // Each read goes to the live control. The wrapper keeps no copy of the value, so two
            // reads can return different results if the control changed in between, for example
            // after user input.
            get {
                // Every accessor in this class shares the ocx field. When it is null, no COM call
                // is made and the caller gets a descriptive exception instead of a
                // NullReferenceException.
                if ((this.ocx == null)) {
                    // The string argument and the PropertyGet kind are what appear in the
                    // exception message. If the public property is renamed, this string should be
                    // renamed with it so the message still names the right member.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoFill", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DAutoFill;
            }
            // A write is forwarded as given. The wrapper applies no range or consistency check of
            // its own, so any validation is left to the control.
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoFill", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Nothing here catches exceptions, so any COM failure the control raises on this
                // assignment reaches the caller unchanged.
                this.ocx.DAutoFill = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DAutoHeadings
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DAutoHeadings {
            // This follows the same guard-then-forward pattern as DAutoFill. In this file,
            // properties differ only in their name, dispatch ID and type, plus a conversion for
            // the color properties.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoHeadings", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DAutoHeadings;
            }
            set {
                if ((this.ocx == null)) {
                    // The PropertySet kind lets a caller tell a failed write apart from a failed
                    // read of the same property.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoHeadings", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DAutoHeadings = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DAutoSave
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DAutoSave {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoSave", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The bool passes through the interop layer, and this getter adds no conversion of
                // its own.
                return this.ocx.DAutoSave;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoSave", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DAutoSave = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DAutoSizeCols
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual RalraNo.DAutoSizeColsConstants DAutoSizeCols {
            // The value uses the RalraNo.DAutoSizeColsConstants enumeration, so callers work with
            // the control's named constants rather than raw integers.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoSizeCols", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DAutoSizeCols;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DAutoSizeCols", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // C# allows any integer to be cast to an enum type, so a value outside the
                // declared constants reaches the control unchanged. Only the control can reject
                // it.
                this.ocx.DAutoSizeCols = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DestCol
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int DestCol {
            // The int passes through with no offset. A 3 written here is the 3 the control
            // receives, so callers must follow the control's own numbering for columns.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DestCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DestCol;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DestCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // DestCol and DestRow are separate dispatch calls. Setting both takes two round
                // trips to the control, in whatever order the caller writes them.
                this.ocx.DestCol = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DestRow
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int DestRow {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DestRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // As with DestCol, the row is returned exactly as the control reports it.
                return this.ocx.DestRow;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DestRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DestRow = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DInformActiveRowChange
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DInformActiveRowChange {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DInformActiveRowChange", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The wrapper member and the ocx member have the same name here, unlike
                // CtlEditMode further down.
                return this.ocx.DInformActiveRowChange;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DInformActiveRowChange", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DInformActiveRowChange = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DisplayColHeaders
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DisplayColHeaders {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayColHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisplayColHeaders;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayColHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The write is sent immediately. Whether and when the control redraws is up to the
                // control.
                this.ocx.DisplayColHeaders = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the DisplayRowHeaders
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool DisplayRowHeaders {
            // Hidden designer serialization means the Windows Forms designer does not write this
            // value into the form's initialization code. A value needed at runtime has to be set
            // from code.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayRowHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisplayRowHeaders;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisplayRowHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisplayRowHeaders = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the EditEnterAction
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual RalraNo.EditEnterActionConstants EditEnterAction {
            // The value uses RalraNo.EditEnterActionConstants. As with DAutoSizeCols, the enum
            // value is passed to the control without translation.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditEnterAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditEnterAction;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditEnterAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EditEnterAction = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the EditMode
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlEditMode {
            // The public name is CtlEditMode, but both accessors read and write ocx.EditMode at
            // dispatch ID 47. The exception messages use the public name. If this wrapper is
            // renamed, it must still forward to EditMode.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEditMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditMode;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEditMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The write goes to ocx.EditMode, the same member the getter reads, so a set
                // followed by a get round-trips through a single control property.
                this.ocx.EditMode = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the EditModePermanent
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool EditModePermanent {
            // Each of these bool edit flags is a separate dispatch call. The wrapper never updates
            // them together in one step.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditModePermanent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditModePermanent;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditModePermanent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EditModePermanent = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the EditModeReplace
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool EditModeReplace {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditModeReplace", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditModeReplace;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditModeReplace", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // This flag is forwarded unchanged, and the wrapper does not coordinate it with
                // CtlEditMode or EditModePermanent.
                this.ocx.EditModeReplace = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the FileNum
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FileNum {
            // The type is short, a signed 16-bit integer holding -32768 to 32767. A larger int
            // must be cast by the caller, and an unchecked cast wraps: (short)40000 becomes -25536
            // before it reaches this setter.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileNum", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FileNum;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileNum", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FileNum = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the FloatDefCurrencyChar
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FloatDefCurrencyChar {
            // The value is a short, not a char, and the wrapper performs no character conversion.
            // The caller supplies and receives the number exactly as the control uses it.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloatDefCurrencyChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FloatDefCurrencyChar;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloatDefCurrencyChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FloatDefCurrencyChar = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the FloatDefDecimalChar
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FloatDefDecimalChar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloatDefDecimalChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // This is the same short pass-through as FloatDefCurrencyChar. C# has no implicit
                // conversion from char to short, so assigning a char here needs an explicit cast.
                return this.ocx.FloatDefDecimalChar;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloatDefDecimalChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FloatDefDecimalChar = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the FloatDefSepChar
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short FloatDefSepChar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloatDefSepChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FloatDefSepChar;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FloatDefSepChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The three FloatDef properties are written independently, so updating all of them
                // takes three separate calls to the control.
                this.ocx.FloatDefSepChar = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the Formula
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string Formula {
            // This is the only string property in the block. The getter returns whatever string
            // the interop layer produces from the control's value.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Formula", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Formula;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Formula", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The setter does not check for null or empty text, trim the string or otherwise
                // inspect it before passing it on.
                this.ocx.Formula = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the GrayAreaBackColor
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color GrayAreaBackColor {
            // The control holds colors as OLE color integers, which the UInt32 alias marks, and
            // AxHost.GetColorFromOleColor turns them into a Color. For example, 0x000000FF, with
            // red in the low byte, comes back as R = 255, G = 0, B = 0.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GrayAreaBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.GrayAreaBackColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GrayAreaBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor packs the color the other way, as 0x00BBGGRR.
                // Color.FromArgb(0, 128, 255) is sent as 0x00FF8000, and the alpha channel is not
                // part of the OLE value.
                this.ocx.GrayAreaBackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Gets or sets the GridColor
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color GridColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // This uses the same conversion as GrayAreaBackColor. An integer with the high
                // system-color bit set comes back as the matching system color rather than a fixed
                // RGB value.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.GridColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The conversion runs on every write. Only the packed integer of the caller's
                // Color is passed on, and a later get builds a Color from whatever integer the
                // control then reports.
                this.ocx.GridColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Gets or sets the GridShowHoriz
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool GridShowHoriz {
            // This flag is independent of GridShowVert, and each is read and written through its
            // own dispatch call.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridShowHoriz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridShowHoriz;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridShowHoriz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridShowHoriz = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the GridShowVert
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool GridShowVert {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridShowVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridShowVert;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridShowVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The wrapper sends the bool and returns without reading the control again to
                // confirm the change.
                this.ocx.GridShowVert = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the GridSolid
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool GridSolid {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridSolid", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value is read from the control on every call. In this wrapper, GridSolid has
                // no link to GridColor or to the show flags.
                return this.ocx.GridSolid;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridSolid", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GridSolid = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the hDCPrinter
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.Int32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.BrowsableAttribute(false)]
        public virtual int hDCPrinter {
            // Browsable(false) hides this property from the property grid as well as from designer
            // serialization, so it can only be read or set from code. The ComAliasName gives the
            // COM type behind the int.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hDCPrinter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hDCPrinter;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hDCPrinter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The int is forwarded with no conversion. Nothing is opened, duplicated or
                // released here for the value, so the control receives exactly what the caller
                // passes.
                this.ocx.hDCPrinter = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the InterfaceDesigner
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short InterfaceDesigner {
            // This is another short pass-through, with the same 16-bit limits as FileNum for
            // values written through it.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InterfaceDesigner", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.InterfaceDesigner;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InterfaceDesigner", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.InterfaceDesigner = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the IsBlockSelected
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool IsBlockSelected {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsBlockSelected", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value comes straight from the control, so it reflects any change in the
                // control's state since the previous read.
                return this.ocx.IsBlockSelected;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsBlockSelected", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The setter forwards writes the same way the getter forwards reads. What a write
                // actually does is decided by the control.
                this.ocx.IsBlockSelected = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the LeftCol
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int LeftCol {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LeftCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LeftCol;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LeftCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // No check against MaxCols happens here, so a LeftCol larger than MaxCols still
                // reaches the control unchanged.
                this.ocx.LeftCol = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the Lock
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool Lock {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Lock", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Lock is a plain bool on the control. It locks nothing in this wrapper and has no
                // effect on the ocx null check above.
                return this.ocx.Lock;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Lock", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Lock = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the LockBackColor
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color LockBackColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // This uses the same conversion pair as the grid colors, with one call to the
                // control per property.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.LockBackColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Color.White is packed to 0x00FFFFFF and Color.Black to 0x00000000 before the
                // write.
                this.ocx.LockBackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Gets or sets the LockForeColor
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color LockForeColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // LockForeColor and LockBackColor are separate properties at dispatch IDs 66 and
                // 65, so reading both takes two calls.
                return System.Windows.Forms.AxHost.GetColorFromOleColor(this.ocx.LockForeColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockForeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Changing both lock colors needs two assignments. Each one converts its own Color
                // to an OLE integer independently.
                this.ocx.LockForeColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Gets or sets the MaxCols
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int MaxCols {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxCols", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxCols;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxCols", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The new count is forwarded without a lower-bound check, so zero or a negative
                // value reaches the control as given.
                this.ocx.MaxCols = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the MaxRows
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int MaxRows {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxRows", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The return type is int, so the largest count this wrapper can report is
                // 2147483647.
                return this.ocx.MaxRows;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxRows", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxRows = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the MaxTextCellHeight
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual double MaxTextCellHeight {
            // This is a double pass-through with no rounding or unit conversion, so the number is
            // in whatever unit the control uses.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxTextCellHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxTextCellHeight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxTextCellHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxTextCellHeight = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the MaxTextCellWidth
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual double MaxTextCellWidth {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxTextCellWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxTextCellWidth;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaxTextCellWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // NaN and infinity are not filtered here and reach the control like any other
                // double.
                this.ocx.MaxTextCellWidth = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the MoveActiveOnFocus
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool MoveActiveOnFocus {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveActiveOnFocus", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value is read fresh from the control on each access. The wrapper never
                // stores the flag.
                return this.ocx.MoveActiveOnFocus;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveActiveOnFocus", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MoveActiveOnFocus = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the MultiSelCount
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int MultiSelCount {
            // MultiSelCount and MultiSelIndex are separate calls. Reading both is two round trips,
            // and the control's state may change between them.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MultiSelCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MultiSelCount;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MultiSelCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MultiSelCount = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the MultiSelIndex
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int MultiSelIndex {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MultiSelIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MultiSelIndex;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MultiSelIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The index is forwarded unchanged, and the wrapper does not check it against
                // MultiSelCount.
                this.ocx.MultiSelIndex = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the NoBeep
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(74)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool NoBeep {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NoBeep", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // This is a bool read with no conversion. A null ocx throws rather than returning
                // false.
                return this.ocx.NoBeep;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NoBeep", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NoBeep = value;
            }
        }
        
        /// <summary>
        /// Gets or sets the NoBorder
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool NoBorder {
            // This is the last property in the block, at dispatch ID 75. Like every other getter
            // here, it throws when ocx is null instead of returning a default value.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NoBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NoBorder;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NoBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The assignment is the last step. Any visible effect of the change comes from the
                // control, not from this wrapper.
                this.ocx.NoBorder = value;
            }
        }
    }
}

#pragma warning restore 1591
