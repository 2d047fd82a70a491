/*
 * Exposes a group of properties of a hosted ActiveX control as typed properties of this
 * AxHost-derived wrapper, so .NET code can read and write them like ordinary members. Every getter
 * and setter first checks this.ocx, the object the wrapper forwards to. If it is null, the
 * accessor throws InvalidActiveXStateException carrying the property name and whether a get or a
 * set failed; otherwise the value passes straight through with no validation, caching or
 * conversion. The one exception is TypePictPicture, which converts between System.Drawing.Image
 * and the COM picture type. The properties carry consecutive DispIdAttribute ids 152 through 189
 * and are hidden from designer serialization, so designer-generated code never writes their
 * values.
 */
namespace AxRalraNo
{
    public partial class AxvaSpread : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// String-typed bound that the wrapper forwards verbatim. It is never parsed as a date
        /// here, so a null, empty or malformed string reaches the control unchanged and any
        /// checking is left to the control. Like every property in this group it is declared
        /// virtual, so a derived class can override it; an override that drops the null check would
        /// lose the InvalidActiveXStateException behaviour callers may rely on.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(152)]
        public virtual string TypeDateMax {
            get {
                // The null test comes before any use of this.ocx, so an access while no control
                // object is present fails with the AxHost-specific InvalidActiveXStateException
                // rather than a NullReferenceException. The PropertyGet kind in the exception
                // tells the caller the failure was a read.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeDateMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The wrapper keeps no copy of its own, so each read goes to the control and
                // reflects whatever the control currently holds, including changes the control
                // made itself.
                return this.ocx.TypeDateMax;
            }
            set {
                // This is the same guard as in the getter, tagged PropertySet. For example,
                // assigning TypeDateMax while this.ocx is null throws before the value is handed
                // anywhere, so nothing is changed.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeDateMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Nothing here checks that this bound stays on the correct side of TypeDateMin.
                // The two setters are independent, so whether a given order of assignments is
                // accepted is decided by the control, not by this wrapper.
                this.ocx.TypeDateMax = value;
            }
        }
        
        /// <summary>
        /// This is the lower-bound partner of TypeDateMax, with the same string pass-through and
        /// null rules. DispIdAttribute gives it id 153, one after TypeDateMax's 152; the ids in
        /// this group run without gaps in declaration order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(153)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string TypeDateMin {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeDateMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeDateMin;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeDateMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeDateMin = value;
            }
        }
        
        /// <summary>
        /// Typed as short rather than char, so the separator is exchanged as a raw 16-bit number. A
        /// caller holding a char must cast it, for example (short)c, and the getter returns that
        /// number, not a character.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(154)]
        public virtual short TypeDateSeparator {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeDateSeparator", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the short exactly as the control reports it; converting it back with
                // (char)value is the caller's job.
                return this.ocx.TypeDateSeparator;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeDateSeparator", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeDateSeparator = value;
            }
        }
        
        /// <summary>
        /// Enum values are forwarded with no Enum.IsDefined or range check. A value cast from an
        /// arbitrary integer, such as (RalraNo.TypeEditCharCaseConstants)99, is passed to the
        /// control as is.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(155)]
        public virtual RalraNo.TypeEditCharCaseConstants TypeEditCharCase {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditCharCase", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The getter can likewise return a value that matches no named member if the
                // control reports one, so a switch over the result should have a default branch.
                return this.ocx.TypeEditCharCase;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditCharCase", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeEditCharCase = value;
            }
        }
        
        /// <summary>
        /// Like TypeEditCharCase, the enum value passes through unchecked in both directions. Any
        /// relation between the character set and the case setting is not enforced here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(156)]
        public virtual RalraNo.TypeEditCharSetConstants TypeEditCharSet {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditCharSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeEditCharSet;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditCharSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeEditCharSet = value;
            }
        }
        
        /// <summary>
        /// An int with no bounds enforced in the wrapper. Zero, negative values and int.MaxValue
        /// all reach the control unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(157)]
        public virtual int TypeEditLen {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditLen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeEditLen;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditLen", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The assignment is the only step once the guard passes. An exception thrown by
                // the control's own setter propagates to the caller unchanged, because nothing
                // here catches it.
                this.ocx.TypeEditLen = value;
            }
        }
        
        /// <summary>
        /// A Boolean flag forwarded directly. Setting the value it already has still makes a call
        /// into the control, since the wrapper never compares against the current value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(158)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypeEditMultiLine {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditMultiLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeEditMultiLine;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditMultiLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeEditMultiLine = value;
            }
        }
        
        /// <summary>
        /// The wrapper holds no copy of this flag. After a set, the next get asks the control
        /// again, so it returns whatever the control actually stored.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(159)]
        public virtual bool TypeEditPassword {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditPassword", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeEditPassword;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeEditPassword", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeEditPassword = value;
            }
        }
        
        /// <summary>
        /// Another character setting carried as a short, like TypeDateSeparator. The number is not
        /// checked against any character range, so negative shorts pass through too.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(160)]
        public virtual short TypeFloatCurrencyChar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatCurrencyChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatCurrencyChar;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatCurrencyChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatCurrencyChar = value;
            }
        }
        
        /// <summary>
        /// Also a short-typed character. Nothing stops it from equalling TypeFloatSepChar or
        /// TypeFloatCurrencyChar, because each setter acts on its own member only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(161)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short TypeFloatDecimalChar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatDecimalChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatDecimalChar;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatDecimalChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatDecimalChar = value;
            }
        }
        
        /// <summary>
        /// A short count passed straight through. Negative numbers are not rejected here, and the
        /// wrapper does not round or reformat TypeFloatMax or TypeFloatMin to match it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(162)]
        public virtual short TypeFloatDecimalPlaces {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatDecimalPlaces", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatDecimalPlaces;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatDecimalPlaces", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatDecimalPlaces = value;
            }
        }
        
        /// <summary>
        /// Upper bound held as a double. Special values such as double.NaN or
        /// double.PositiveInfinity are forwarded like any other, and no comparison with
        /// TypeFloatMin is made.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(163)]
        public virtual double TypeFloatMax {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatMax;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatMax = value;
            }
        }
        
        /// <summary>
        /// Setting TypeFloatMin = 10 after TypeFloatMax = 5 completes in the wrapper without error.
        /// Whether the inverted range is accepted or changed is up to the control, so reading both
        /// back shows what it actually kept.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(164)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual double TypeFloatMin {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatMin;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatMin = value;
            }
        }
        
        /// <summary>
        /// A Boolean forwarded unchanged. It does not alter TypeFloatCurrencyChar or
        /// TypeFloatDecimalPlaces within this wrapper; any interplay between them happens only
        /// inside the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(165)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypeFloatMoney {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatMoney", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatMoney;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatMoney", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatMoney = value;
            }
        }
        
        /// <summary>
        /// A bool, unlike TypeFloatSepChar below, which is a short. They are separate members with
        /// ids 166 and 167, and setting one never touches the other in this code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(166)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypeFloatSeparator {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatSeparator", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatSeparator;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatSeparator", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatSeparator = value;
            }
        }
        
        /// <summary>
        /// The separator character itself, exchanged as a 16-bit number. It is forwarded whatever
        /// TypeFloatSeparator is set to.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(167)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short TypeFloatSepChar {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatSepChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeFloatSepChar;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeFloatSepChar", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeFloatSepChar = value;
            }
        }
        
        /// <summary>
        /// A horizontal alignment enum passed through unchecked, like the other enum-typed members
        /// here. An out-of-range cast value is not caught by the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(168)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual RalraNo.TypeHAlignConstants TypeHAlign {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeHAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeHAlign;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeHAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeHAlign = value;
            }
        }
        
        /// <summary>
        /// 32-bit upper bound. Together with TypeIntegerMin it forms a pair the wrapper never
        /// compares, so int.MinValue here is forwarded just like any other value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(169)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TypeIntegerMax {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeIntegerMax;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeIntegerMax = value;
            }
        }
        
        /// <summary>
        /// Lower bound of the integer pair, forwarded unchanged. Setting it above TypeIntegerMax is
        /// not prevented in this code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(170)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TypeIntegerMin {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeIntegerMin;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeIntegerMin = value;
            }
        }
        
        /// <summary>
        /// Step size sent unchanged, for example exactly 5 for TypeIntegerSpinInc = 5. Zero and
        /// negative values are not filtered here, and no arithmetic on it happens in the wrapper,
        /// so there is no overflow path in this code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(171)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual int TypeIntegerSpinInc {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerSpinInc", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeIntegerSpinInc;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerSpinInc", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeIntegerSpinInc = value;
            }
        }
        
        /// <summary>
        /// A Boolean forwarded as is. It is stored independently of TypeSpin, so setting it does
        /// not enable TypeSpin here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(172)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypeIntegerSpinWrap {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerSpinWrap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeIntegerSpinWrap;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeIntegerSpinWrap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeIntegerSpinWrap = value;
            }
        }
        
        /// <summary>
        /// A plain int rather than an enum type, so the compiler offers no named values and any
        /// int, including negatives, is forwarded.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(173)]
        public virtual int TypeOwnerDrawStyle {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeOwnerDrawStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeOwnerDrawStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeOwnerDrawStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeOwnerDrawStyle = value;
            }
        }
        
        /// <summary>
        /// Text forwarded verbatim. Null and empty strings are not distinguished or replaced by the
        /// wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(174)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string TypePicDefaultText {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePicDefaultText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the control's string directly. The wrapper does not substitute an empty
                // string for null.
                return this.ocx.TypePicDefaultText;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePicDefaultText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypePicDefaultText = value;
            }
        }
        
        /// <summary>
        /// The mask string is not parsed or validated here. Its interpretation, and any rejection
        /// of a malformed mask, belongs to the control.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(175)]
        public virtual string TypePicMask {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePicMask", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypePicMask;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePicMask", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypePicMask = value;
            }
        }
        
        /// <summary>
        /// A Boolean forwarded unchanged and independent of TypePictStretch and
        /// TypePictMaintainScale. No combination of these three flags is checked in the wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(176)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypePictCenter {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictCenter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypePictCenter;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictCenter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypePictCenter = value;
            }
        }
        
        /// <summary>
        /// Another picture-layout flag with the same direct pass-through. Setting it does not clear
        /// TypePictStretch in this code.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(177)]
        public virtual bool TypePictMaintainScale {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictMaintainScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypePictMaintainScale;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictMaintainScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypePictMaintainScale = value;
            }
        }
        
        /// <summary>
        /// The only property in this group whose value is converted. The COM side uses the
        /// stdole.StdPicture type named by ComAliasNameAttribute, while .NET callers see
        /// System.Drawing.Image.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(178)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.StdPicture")]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image TypePictPicture {
            get {
                // The guard runs before the conversion helper, so a read with no control object
                // throws InvalidActiveXStateException and never reaches GetPictureFromIPicture.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // AxHost.GetPictureFromIPicture turns the control's COM picture into a .NET image
                // object, and the cast then gives the result its System.Drawing.Image type.
                return ((System.Drawing.Image)(System.Windows.Forms.AxHost.GetPictureFromIPicture(this.ocx.TypePictPicture)));
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetIPictureFromPicture builds a COM picture from the Image, and the result is
                // cast to stdole.StdPicture before assignment. If that cast fails, an
                // InvalidCastException is thrown before the assignment, leaving the control's
                // picture unchanged.
                this.ocx.TypePictPicture = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value)));
            }
        }
        
        /// <summary>
        /// The stretch flag is sent unchanged. Because the wrapper does not reconcile it with
        /// TypePictCenter or TypePictMaintainScale, conflicting settings reach the control as
        /// given.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(179)]
        public virtual bool TypePictStretch {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictStretch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypePictStretch;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypePictStretch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypePictStretch = value;
            }
        }
        
        /// <summary>
        /// A Boolean forwarded directly. TypeIntegerSpinInc and TypeIntegerSpinWrap are stored
        /// regardless of its value, since no setter here reads another property.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(180)]
        public virtual bool TypeSpin {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeSpin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeSpin;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeSpin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeSpin = value;
            }
        }
        
        /// <summary>
        /// A vertical alignment enum, forwarded unchecked in both directions like TypeHAlign. The
        /// two alignment settings are set independently.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(181)]
        public virtual RalraNo.TypeTextAlignVertConstants TypeTextAlignVert {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextAlignVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTextAlignVert;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextAlignVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTextAlignVert = value;
            }
        }
        
        /// <summary>
        /// A Boolean forwarded unchanged. Any effect on how TypePicDefaultText or other text is
        /// shown is handled by the control, not here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(182)]
        public virtual bool TypeTextPrefix {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextPrefix", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTextPrefix;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextPrefix", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTextPrefix = value;
            }
        }
        
        /// <summary>
        /// A shadow flag forwarded as is. It is a separate member from TypeTextShadowIn, so setting
        /// one leaves the other as it was in the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(183)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypeTextShadow {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextShadow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTextShadow;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextShadow", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTextShadow = value;
            }
        }
        
        /// <summary>
        /// Companion flag to TypeTextShadow with id 184. The wrapper does not require
        /// TypeTextShadow to be true before this one is set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(184)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypeTextShadowIn {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextShadowIn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTextShadowIn;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextShadowIn", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTextShadowIn = value;
            }
        }
        
        /// <summary>
        /// A Boolean forwarded directly. Unlike TypeEditMultiLine, which is a different member, it
        /// is not linked to any other property in this code.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(185)]
        public virtual bool TypeTextWordWrap {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextWordWrap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTextWordWrap;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTextWordWrap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTextWordWrap = value;
            }
        }
        
        /// <summary>
        /// A time-format enum forwarded unchecked. A value outside the named members is passed to
        /// the control without complaint from the wrapper.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(186)]
        public virtual RalraNo.TypeTime24HourConstants TypeTime24Hour {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTime24Hour", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTime24Hour;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTime24Hour", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTime24Hour = value;
            }
        }
        
        /// <summary>
        /// Upper time bound held as a string and not parsed. Its format is not tied here to
        /// TypeTime24Hour or TypeTimeSeconds, so a mismatched string reaches the control as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(187)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string TypeTimeMax {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTimeMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTimeMax;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTimeMax", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTimeMax = value;
            }
        }
        
        /// <summary>
        /// Lower time bound, forwarded verbatim. As with the date pair, no ordering against
        /// TypeTimeMax is checked here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(188)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual string TypeTimeMin {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTimeMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTimeMin;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTimeMin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TypeTimeMin = value;
            }
        }
        
        /// <summary>
        /// Last of the 38 properties, with id 189. It follows the same pattern: guard on this.ocx,
        /// then a direct read or write of the matching member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(189)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool TypeTimeSeconds {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTimeSeconds", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TypeTimeSeconds;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TypeTimeSeconds", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // After this assignment the wrapper holds no state, so a following TypeTimeMax or
                // TypeTimeMin read shows the control's values, including any change the control
                // made in response to this flag.
                this.ocx.TypeTimeSeconds = value;
            }
        }
    }
}
