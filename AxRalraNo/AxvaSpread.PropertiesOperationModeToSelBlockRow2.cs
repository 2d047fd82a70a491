/*
 * Exposes a block of the hosted grid control's settings, from OperationMode through SelBlockRow2,
 * as .NET properties on the AxHost wrapper. Every getter and setter follows the same pattern. It
 * checks the shared ocx field and, if that field is null, throws InvalidActiveXStateException
 * naming the property and whether it was a get or a set. Otherwise it reads or writes the member
 * of ocx with the same name and passes the value through unchanged. The only state involved is ocx
 * itself. Nothing is cached here, so each read asks ocx again. Consecutive dispatch IDs 76 to 115
 * tie each property to its COM member.
 */
namespace AxRalraNo {
    public partial class AxvaSpread : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Hidden serialization keeps the Windows Forms designer from writing OperationMode into
        /// generated initialization code. DispId 76 is the dispatch identifier COM uses to find
        /// this member, so changing the number breaks the link to the control's member with that
        /// ID. The same two attributes sit on every property below, with the ID rising by one each
        /// time.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        public virtual RalraNo.OperationModeConstants OperationMode {
            // Reads the mode from ocx on every call. The wrapper keeps no copy, so the result is
            // whatever ocx returns at that moment, not necessarily the last value assigned through
            // the setter.
            get {
                // The null test is the only guard before the call. When ocx is null there is no
                // object to forward to, and dereferencing it would raise a NullReferenceException
                // instead of the more specific AxHost error.
                if ((this.ocx == null)) {
                    // The exception carries the literal property name and PropertyGet, so a caller
                    // can tell which member and which direction failed. Nothing ties this string
                    // to the property name, so renaming the property means editing the string by
                    // hand.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OperationMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The enum value comes back exactly as ocx gives it, with no check that it is a
                // defined member of OperationModeConstants.
                return this.ocx.OperationMode;
            }
            // Setting does nothing in the wrapper beyond the forward. Any reaction to the new mode
            // happens inside ocx, not here.
            set {
                if ((this.ocx == null)) {
                    // Same guard as the getter, but tagged PropertySet, so a failed write is
                    // reported separately from a failed read of the same property.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OperationMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // An integer cast to OperationModeConstants that names no defined member is
                // forwarded as well, because the wrapper does not validate enum values.
                this.ocx.OperationMode = value;
            }
        }
        
        /// <summary>
        /// DispId 77, one above OperationMode. Across this file the IDs follow the alphabetical
        /// order of the member names without gaps, so a property added among them must use the ID
        /// its COM member actually has, not the next free number.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        public virtual RalraNo.PositionConstants Position {
            // Returns the PositionConstants value straight from ocx. No mapping between enum types
            // happens in the wrapper.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // If ocx itself fails during the read, that failure reaches the caller unchanged,
                // because there is no try/catch around any forward in this file.
                return this.ocx.Position;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Position", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Like every setter here, the assignment is sent at once. Setting Position and
                // then reading it makes two separate calls on ocx, one for each direction.
                this.ocx.Position = value;
            }
        }
        
        /// <summary>
        /// String property, DispId 78. The value is handed to ocx as a .NET string, and any
        /// conversion to a COM string type is left to the interop layer rather than done in this
        /// code.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(78)]
        public virtual string PrintAbortMsg {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintAbortMsg", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the string ocx hands back. The wrapper substitutes no default for a null
                // or empty result.
                return this.ocx.PrintAbortMsg;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintAbortMsg", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A null value is passed to ocx as it is. The wrapper does not turn it into an
                // empty string or reject it.
                this.ocx.PrintAbortMsg = value;
            }
        }
        
        /// <summary>
        /// First of the Boolean print flags. Their IDs are 79 to 81, 83, 92, 93 and 95, spread out
        /// because the IDs follow name order rather than type. Each is a plain true/false value
        /// forwarded without interpretation.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(79)]
        public virtual bool PrintBorder {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // A bool read is a single forward. When ocx is present, no fallback value is ever
                // returned in its place.
                return this.ocx.PrintBorder;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintBorder = value;
            }
        }
        
        /// <summary>
        /// PrintColHeaders (80) and PrintRowHeaders (92) are independent flags with separate
        /// setters. Setting one never touches the other in this wrapper.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(80)]
        public virtual bool PrintColHeaders {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintColHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintColHeaders;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintColHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Writing the value it already holds still makes a call on ocx, because the setter
                // does not compare old and new values.
                this.ocx.PrintColHeaders = value;
            }
        }
        
        /// <summary>
        /// DispId 81. The Boolean is forwarded as it is, and the wrapper does nothing with colour
        /// itself.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        public virtual bool PrintColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintColor;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintColor = value;
            }
        }
        
        /// <summary>
        /// Text property, like PrintHeader (84) and PrintJobName (85). The wrapper forwards the
        /// whole string and does not parse, trim or length-check it, so any meaning of its content
        /// is up to ocx.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        public virtual string PrintFooter {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintFooter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the footer text from ocx each time it is asked.
                return this.ocx.PrintFooter;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintFooter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintFooter = value;
            }
        }
        
        /// <summary>
        /// DispId 83 falls between the string properties PrintFooter (82) and PrintHeader (84). The
        /// ID shows a member's place in name order, not its type or role.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(83)]
        public virtual bool PrintGrid {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintGrid;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintGrid", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintGrid = value;
            }
        }
        
        /// <summary>
        /// String property with DispId 84. It is handled exactly like PrintFooter, with no shared
        /// logic between the two beyond the pattern.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(84)]
        public virtual string PrintHeader {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // As with every getter here, this throws only for a null ocx. An empty header
                // string is an ordinary result.
                return this.ocx.PrintHeader;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintHeader = value;
            }
        }
        
        /// <summary>
        /// DispId 85. A string forwarded unchanged in both directions, with no check for empty or
        /// null.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(85)]
        public virtual string PrintJobName {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintJobName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintJobName;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintJobName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintJobName = value;
            }
        }
        
        /// <summary>
        /// First of four margin properties, DispIds 86 to 89 in the order Bottom, Left, Right, Top.
        /// Each is a 32-bit int forwarded unchanged, and negative or very large values are not
        /// rejected here, so any limit is whatever ocx enforces.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        public virtual int PrintMarginBottom {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintMarginBottom;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The setter does not clamp the value. Assigning -5 sends -5 to ocx.
                this.ocx.PrintMarginBottom = value;
            }
        }
        
        /// <summary>
        /// Left margin, DispId 87. It is independent of PrintMarginRight, and the wrapper does not
        /// check that the two fit together on a page.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        public virtual int PrintMarginLeft {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintMarginLeft;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintMarginLeft = value;
            }
        }
        
        /// <summary>
        /// Right margin, DispId 88. It has the same int range and the same pass-through as the
        /// other three margins.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(88)]
        public virtual int PrintMarginRight {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintMarginRight;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintMarginRight = value;
            }
        }
        
        /// <summary>
        /// Top margin, DispId 89 and last of the margin group. Setting all four margins makes four
        /// separate forwards with no batching.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(89)]
        public virtual int PrintMarginTop {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintMarginTop;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintMarginTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintMarginTop = value;
            }
        }
        
        /// <summary>
        /// Typed as short, so only -32768 to 32767 fit. An int page number must be cast by the
        /// caller, and an unchecked cast of 40000 wraps to -25536 before it reaches this setter.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(90)]
        public virtual short PrintPageEnd {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPageEnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintPageEnd;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPageEnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Forwards the short unchanged. Zero and negative page numbers are not filtered
                // here.
                this.ocx.PrintPageEnd = value;
            }
        }
        
        /// <summary>
        /// DispId 91, one above PrintPageEnd because the IDs follow name order. Nothing here checks
        /// that PrintPageStart is at most PrintPageEnd.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(91)]
        public virtual short PrintPageStart {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPageStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintPageStart;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPageStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Because the two page setters are independent, setting start and end in either
                // order sends each value straight to ocx. The wrapper never sees the pair as a
                // range.
                this.ocx.PrintPageStart = value;
            }
        }
        
        /// <summary>
        /// DispId 92. A Boolean print flag forwarded without interpretation, paired in name only
        /// with PrintColHeaders.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(92)]
        public virtual bool PrintRowHeaders {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintRowHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintRowHeaders;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintRowHeaders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintRowHeaders = value;
            }
        }
        
        /// <summary>
        /// DispId 93. It follows the same get/set pattern as the other Boolean print flags.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        public virtual bool PrintShadows {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintShadows", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintShadows;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintShadows", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintShadows = value;
            }
        }
        
        /// <summary>
        /// Enum-typed print setting, DispId 94. PrintTypeConstants values pass through unchecked in
        /// both directions, like the other enum properties in this file.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        public virtual RalraNo.PrintTypeConstants PrintType {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintType;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Only a null ocx stops the write. A PrintTypeConstants value outside the defined
                // members is forwarded as well.
                this.ocx.PrintType = value;
            }
        }
        
        /// <summary>
        /// DispId 95, the last of the Print-prefixed properties. It is a plain Boolean forward.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(95)]
        public virtual bool PrintUseDataMax {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintUseDataMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintUseDataMax;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintUseDataMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PrintUseDataMax = value;
            }
        }
        
        /// <summary>
        /// DispId 96. A Boolean forwarded as it is, and the wrapper itself does no key handling.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(96)]
        public virtual bool ProcessTab {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProcessTab", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ProcessTab;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ProcessTab", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ProcessTab = value;
            }
        }
        
        /// <summary>
        /// DispId 97. The wrapper holds no copy of this flag, so reading it always asks ocx.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(97)]
        public virtual bool Protect {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Protect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Protect;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Protect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Protect = value;
            }
        }
        
        /// <summary>
        /// DispId 98. The flag is passed straight through, so the wrapper adds no extra work when
        /// it changes.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(98)]
        public virtual bool ReDraw {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReDraw", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Reading the flag has no effect on ocx beyond the property get itself.
                return this.ocx.ReDraw;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ReDraw", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ReDraw = value;
            }
        }
        
        /// <summary>
        /// RestrictCols (99) and RestrictRows (100) are separate flags with separate setters, and
        /// the wrapper keeps no relation between them. The DispId crossing into three digits at 100
        /// needs no special handling.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(99)]
        public virtual bool RestrictCols {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RestrictCols", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RestrictCols;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RestrictCols", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RestrictCols = value;
            }
        }
        
        /// <summary>
        /// DispId 100, forwarded exactly like RestrictCols.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        public virtual bool RestrictRows {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RestrictRows", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RestrictRows;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RestrictRows", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RestrictRows = value;
            }
        }
        
        /// <summary>
        /// DispId 101. A Boolean forwarded without interpretation, and the wrapper does not touch
        /// any selection state itself.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        public virtual bool RetainSelBlock {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RetainSelBlock", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RetainSelBlock;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RetainSelBlock", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RetainSelBlock = value;
            }
        }
        
        /// <summary>
        /// Like every property here, Row is virtual. An override that does not call the base
        /// accessor loses the null check and its InvalidActiveXStateException unless it repeats
        /// them. Row is an int with DispId 102.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        public virtual int Row {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Row", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the int from ocx. No offset is applied, so the number the caller sees is
                // exactly the number ocx reports.
                return this.ocx.Row;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Row", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Zero and negative values are forwarded. The wrapper checks no bounds against any
                // row count.
                this.ocx.Row = value;
            }
        }
        
        /// <summary>
        /// DispId 103, next to Row. The wrapper enforces no ordering between the two, such as Row2
        /// being at least Row.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        public virtual int Row2 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Row2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Row2;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Row2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value is sent on its own. Setting Row and Row2 together means two separate
                // calls, with no point where both change at once.
                this.ocx.Row2 = value;
            }
        }
        
        /// <summary>
        /// Enum-typed, DispId 104. HeaderDisplayConstants values pass through unchanged and
        /// undefined ones are not rejected.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        public virtual RalraNo.HeaderDisplayConstants RowHeaderDisplay {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowHeaderDisplay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowHeaderDisplay;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowHeaderDisplay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowHeaderDisplay = value;
            }
        }
        
        /// <summary>
        /// DispId 105. A Boolean forwarded as it is, and the wrapper applies it to no particular
        /// row itself.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        public virtual bool RowHidden {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowHidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowHidden;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowHidden", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowHidden = value;
            }
        }
        
        /// <summary>
        /// DispId 106. It follows the same pass-through pattern as RowHidden, with separate guards
        /// for get and set.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        public virtual bool RowPageBreak {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowPageBreak", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowPageBreak;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowPageBreak", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RowPageBreak = value;
            }
        }
        
        /// <summary>
        /// An int with DispId 107. Zero, negative and very large counts all reach ocx unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        public virtual int RowsFrozen {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowsFrozen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RowsFrozen;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RowsFrozen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Only a null ocx causes this setter to throw. Any limit on the count is applied,
                // if at all, beyond the wrapper.
                this.ocx.RowsFrozen = value;
            }
        }
        
        /// <summary>
        /// First of the scroll-bar properties, DispIds 108 to 111. Three are Booleans and
        /// ScrollBars (110) is an enum, all forwarded without checks.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        public virtual bool ScrollBarExtMode {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBarExtMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollBarExtMode;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBarExtMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollBarExtMode = value;
            }
        }
        
        /// <summary>
        /// DispId 109. A Boolean forwarded without interpretation.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(109)]
        public virtual bool ScrollBarMaxAlign {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBarMaxAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollBarMaxAlign;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBarMaxAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollBarMaxAlign = value;
            }
        }
        
        /// <summary>
        /// Enum-typed, DispId 110. ScrollBarsConstants values are not validated, so an undefined
        /// integer cast to the enum still reaches ocx.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        public virtual RalraNo.ScrollBarsConstants ScrollBars {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollBars;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBars", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollBars = value;
            }
        }
        
        /// <summary>
        /// DispId 111, last of the scroll-bar group. It is a plain Boolean forward.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        public virtual bool ScrollBarShowMax {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBarShowMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollBarShowMax;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScrollBarShowMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollBarShowMax = value;
            }
        }
        
        /// <summary>
        /// First of four int properties, DispIds 112 to 115: SelBlockCol, SelBlockCol2, SelBlockRow
        /// and SelBlockRow2. Each has its own setter, so writing all four makes four separate
        /// forwards with no batching and no ordering check between paired values.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        public virtual int SelBlockCol {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the column number exactly as ocx reports it, with no adjustment.
                return this.ocx.SelBlockCol;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockCol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelBlockCol = value;
            }
        }
        
        /// <summary>
        /// DispId 113. The wrapper does not compare it with SelBlockCol, so either may be larger.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        public virtual int SelBlockCol2 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockCol2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelBlockCol2;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockCol2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelBlockCol2 = value;
            }
        }
        
        /// <summary>
        /// DispId 114. An int forwarded unchanged in both directions.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(114)]
        public virtual int SelBlockRow {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelBlockRow;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockRow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SelBlockRow = value;
            }
        }
        
        /// <summary>
        /// DispId 115, the highest in this file. It is forwarded like the other three SelBlock
        /// values and is independent of SelBlockRow.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(115)]
        public virtual int SelBlockRow2 {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockRow2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SelBlockRow2;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelBlockRow2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The final forward in the file. Like the others, it passes the value with no
                // conversion and no recorded copy.
                this.ocx.SelBlockRow2 = value;
            }
        }
    }
}
