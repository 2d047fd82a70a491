/*
 * Wraps a COM ActiveX control, identified by a fixed class id, as a Windows Forms control, and
 * exposes its properties, two methods and a set of events. AxHost creates the control, and
 * AttachInterfaces casts it to _DSpreadPreview and stores it in ocx. Every property and method
 * except Enabled forwards to ocx and throws InvalidActiveXStateException while ocx is still null.
 * CreateSink connects an AxvaSpreadPreviewEventMulticaster to the control's _DSpreadPreviewEvents
 * connection point, and DetachSink disconnects it. Subscribers are kept in private delegate fields
 * through synchronized add/remove accessors, and the internal RaiseOn methods invoke those fields.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using RalraNo;

namespace AxRalraNo
{
	
	/// <summary>
	/// ClsidAttribute holds the same class id string that the constructor passes to AxHost.
	/// DefaultEvent makes PageChange the event the designer wires up by default, and
	/// DesignTimeVisible lets the control appear on a design surface.
	/// </summary>
	[DefaultEvent("PageChange"), AxHost.ClsidAttribute("{664e2200-24db-11d2-9a82-444553540000}"), DesignTimeVisible(true)]
	public class AxvaSpreadPreview : AxHost
	{
		
		/// <summary>
		/// Typed interface to the hosted control. It stays null until AttachInterfaces succeeds,
		/// and every forwarding member checks it before use.
		/// </summary>
		private _DSpreadPreview ocx;
		
		/// <summary>
		/// The sink object created in CreateSink and passed to the connection point. It receives
		/// the control's _DSpreadPreviewEvents calls.
		/// </summary>
		private AxvaSpreadPreviewEventMulticaster eventMulticaster;
		
		/// <summary>
		/// Connection returned when the sink is advised. DetachSink calls Disconnect on it. If
		/// CreateSink failed, the field is still null and the resulting exception is swallowed
		/// there.
		/// </summary>
		private ConnectionPointCookie cookie;
		
		/// <summary>
		/// Each delegate field from here down backs one public event below. A null value means
		/// nobody is subscribed, which the matching RaiseOn method checks before invoking.
		/// </summary>
		private _DSpreadPreviewEvents_MouseUpEventHandler mouseUpEventHandler;
		
		private _DSpreadPreviewEvents_MouseMoveEventHandler mouseMoveEventHandler;
		
		private _DSpreadPreviewEvents_MouseDownEventHandler mouseDownEventHandler;
		
		private _DSpreadPreviewEvents_KeyUpEventHandler keyUpEventHandler;
		
		private _DSpreadPreviewEvents_KeyPressEventHandler keyPressEventHandler;
		
		private _DSpreadPreviewEvents_KeyDownEventHandler keyDownEventHandler;
		
		/// <summary>
		/// Double-click and click carry no custom event data, so they use the plain EventHandler
		/// type with System.EventArgs.
		/// </summary>
		private EventHandler dblClickHandler;
		
		private EventHandler clickEventHandler;
		
		private _DSpreadPreviewEvents_OLEStartDragEventHandler oleStartDragHandler;
		
		private _DSpreadPreviewEvents_OLESetDataEventHandler oleSetDataHandler;
		
		private _DSpreadPreviewEvents_OLEGiveFeedbackEventHandler oleGiveFeedbackHandler;
		
		private _DSpreadPreviewEvents_OLEDragOverEventHandler oleDragOverHandler;
		
		private _DSpreadPreviewEvents_OLEDragDropEventHandler oleDragDropHandler;
		
		private _DSpreadPreviewEvents_OLECompleteDragEventHandler oleCompleteDragHandler;
		
		/// <summary>
		/// Zoom also uses plain EventHandler, while PageChange below has its own argument type.
		/// </summary>
		private EventHandler zoomHandler;
		
		private _DSpreadPreviewEvents_PageChangeEventHandler pageChangeHandler;
		/// <summary>
		/// The GUID string tells AxHost which COM class to instantiate. Creation happens later,
		/// when AxHost needs the control, not in this constructor.
		/// </summary>
		public AxvaSpreadPreview (): base("664e2200-24db-11d2-9a82-444553540000")
		{
			// Routes the host's about-box request to AboutBox. That method throws if the control
			// has not been attached yet.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}
		
		/// <summary>
		/// Forwards directly to the control. Hidden serialization keeps the designer from writing
		/// this value into generated code, so it must be set at run time. The DispId matches the
		/// COM dispatch id of the property. Reading or writing before ocx is attached throws
		/// InvalidActiveXStateException, tagged with PropertyGet or PropertySet.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1)]
		public virtual bool AllowUserZoom
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowUserZoom", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AllowUserZoom;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowUserZoom", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AllowUserZoom = value;
			}
		}
		
		/// <summary>
		/// The COM side stores an OLE color as an unsigned 32-bit value, per the ComAliasName.
		/// AxHost.GetColorFromOleColor and GetOleColorFromColor convert between it and
		/// System.Drawing.Color in each direction.
		/// </summary>
		[DispId(2), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Color GrayAreaColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.GrayAreaColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GrayAreaColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Passed through as a plain int with no range check here. Any validation is left to the
		/// control itself.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(3)]
		public virtual int GrayAreaMarginH
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaMarginH", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GrayAreaMarginH;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaMarginH", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GrayAreaMarginH = value;
			}
		}
		
		/// <summary>
		/// The enum value from the RalraNo interop namespace is passed straight through, with no
		/// mapping.
		/// </summary>
		[DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual RalraNo.PVGrayAreaMarginTypeConstants GrayAreaMarginType
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaMarginType", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GrayAreaMarginType;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaMarginType", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GrayAreaMarginType = value;
			}
		}
		
		/// <summary>
		/// Vertical counterpart of GrayAreaMarginH, forwarded in the same way.
		/// </summary>
		[DispId(5), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int GrayAreaMarginV
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaMarginV", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GrayAreaMarginV;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GrayAreaMarginV", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GrayAreaMarginV = value;
			}
		}
		
		/// <summary>
		/// Typed as int and passed through unchanged. No IntPtr conversion happens in this wrapper.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(6)]
		public virtual int hWndSpread
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("hWndSpread", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.hWndSpread;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("hWndSpread", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.hWndSpread = value;
			}
		}
		
		/// <summary>
		/// Uses the same OLE color conversion as GrayAreaColor.
		/// </summary>
		[DispId(7), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Color PageBorderColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageBorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.PageBorderColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageBorderColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageBorderColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Declared as short on the COM interface, so callers with an int value must cast it before
		/// assigning.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(8)]
		public virtual short PageBorderWidth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageBorderWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageBorderWidth;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageBorderWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageBorderWidth = value;
			}
		}
		
		/// <summary>
		/// Uses the same OLE color round trip as the other color properties.
		/// </summary>
		[ComAliasName("System.UInt32"), DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Color PageShadowColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageShadowColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.PageShadowColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageShadowColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageShadowColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// A short, forwarded unchanged like PageBorderWidth.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)]
		public virtual short PageShadowWidth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageShadowWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageShadowWidth;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageShadowWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageShadowWidth = value;
			}
		}
		
		/// <summary>
		/// A short percentage, forwarded unchanged. No bounds are enforced in this wrapper.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(11)]
		public virtual short PageViewPercentage
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageViewPercentage", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageViewPercentage;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageViewPercentage", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageViewPercentage = value;
			}
		}
		
		/// <summary>
		/// Enum forwarded unchanged. Which view types exist is defined by PVPageViewTypeConstants.
		/// </summary>
		[DispId(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual RalraNo.PVPageViewTypeConstants PageViewType
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageViewType", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageViewType;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageViewType", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageViewType = value;
			}
		}
		
		/// <summary>
		/// The horizontal and vertical scroll bar settings share the PVScrollBarConstants enum.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(13)]
		public virtual RalraNo.PVScrollBarConstants ScrollBarH
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBarH", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScrollBarH;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBarH", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScrollBarH = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(14)]
		public virtual RalraNo.PVScrollBarConstants ScrollBarV
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBarV", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScrollBarV;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBarV", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScrollBarV = value;
			}
		}
		
		/// <summary>
		/// Horizontal and vertical scroll increments are ints, forwarded without conversion.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(15)]
		public virtual int ScrollIncH
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollIncH", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScrollIncH;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollIncH", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScrollIncH = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(16)]
		public virtual int ScrollIncV
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollIncV", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScrollIncV;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollIncV", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScrollIncV = value;
			}
		}
		
		/// <summary>
		/// Horizontal and vertical multi-page counts are shorts, forwarded without conversion.
		/// </summary>
		[DispId(17), DesignerSerializationVisibility
			(DesignerSerializationVisibility.Hidden)]
		public virtual short PageMultiCntH
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageMultiCntH", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageMultiCntH;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageMultiCntH", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageMultiCntH = value;
			}
		}
		
		[DispId(18), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short PageMultiCntV
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageMultiCntV", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageMultiCntV;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageMultiCntV", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageMultiCntV = value;
			}
		}
		
		/// <summary>
		/// Horizontal and vertical gutters are ints, forwarded without conversion.
		/// </summary>
		[DispId(19), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int PageGutterH
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageGutterH", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageGutterH;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageGutterH", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageGutterH = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(20)]
		public virtual int PageGutterV
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageGutterV", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageGutterV;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageGutterV", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageGutterV = value;
			}
		}
		
		/// <summary>
		/// Enum forwarded unchanged. A change in zoom may be reported through the Zoom event below,
		/// depending on the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(21)]
		public virtual RalraNo.PVZoomStateConstants ZoomState
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ZoomState", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ZoomState;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ZoomState", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ZoomState = value;
			}
		}
		
		/// <summary>
		/// Forwarded unchanged. This wrapper performs no range check against the page count.
		/// </summary>
		[DispId(22), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int PageCurrent
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageCurrent", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageCurrent;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageCurrent", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageCurrent = value;
			}
		}
		
		/// <summary>
		/// A short, forwarded unchanged.
		/// </summary>
		[DispId(23), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short PagesPerScreen
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PagesPerScreen", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PagesPerScreen;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PagesPerScreen", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PagesPerScreen = value;
			}
		}
		
		/// <summary>
		/// Has a setter like every other forwarded property. Whether the control accepts writes is
		/// up to the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(24)]
		public virtual short PagePercentageActual
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PagePercentageActual", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PagePercentageActual;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PagePercentageActual", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PagePercentageActual = value;
			}
		}
		
		/// <summary>
		/// DispId 50 and up mark the mouse and OLE properties, which follow the numbered preview
		/// properties 1 to 24.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(50)]
		public virtual RalraNo.MousePointerConstants MousePointer
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MousePointer;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MousePointer = value;
			}
		}
		
		/// <summary>
		/// The COM side uses stdole.StdPicture. The getter converts the returned IPicture into a
		/// System.Drawing.Image, and the setter converts the Image back and casts it to StdPicture.
		/// </summary>
		[ComAliasName("stdole.StdPicture"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(51)]
		public virtual System.Drawing.Image MouseIcon
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return (System.Drawing.Image) AxHost.GetPictureFromIPicture(ocx.MouseIcon);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MouseIcon = (stdole.StdPicture) AxHost.GetIPictureFromPicture(value);
			}
		}
		
		/// <summary>
		/// Enum forwarded unchanged. It controls how the OLEDrag events below come into play.
		/// </summary>
		[DispId(52), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual RalraNo.OLEDropModeConstants OLEDropMode
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.OLEDropMode;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.OLEDropMode = value;
			}
		}
		
		/// <summary>
		/// Unlike the other properties, Enabled never throws when ocx is null. The getter reads the
		/// control only when ocx is attached and PropsValid() is true, and otherwise returns
		/// base.Enabled. The setter always updates base.Enabled first and forwards to the control
		/// only if it exists. A value set before attachment is therefore kept on the base control,
		/// while the control's own Enabled stays untouched.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(true), DispId(-514)]
		public override bool Enabled
		{
			get
			{
				if (ocx != null && PropsValid())
				{
					return ocx.Enabled;
				}
				else
				{
					return base.Enabled;
				}
			}
			set
			{
				base.Enabled = value;
				if (ocx != null)
				{
					ocx.Enabled = value;
				}
			}
		}
		
		/// <summary>
		/// Not an override of a base member, so it follows the throwing pattern of the other
		/// forwarded properties. Its negative DispId is a stock property id.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-504)]
		public virtual RalraNo.BorderStyleConstants BorderStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BorderStyle;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderStyle = value;
			}
		}
		
		/// <summary>
		/// Custom accessors store subscribers in mouseUpEventHandler.
		/// MethodImplOptions.Synchronized locks on this instance, so concurrent add and remove
		/// calls cannot lose a subscriber. Delegate.Combine with a null field yields just the new
		/// handler. Delegate.Remove of the last handler returns null, which RaiseOnMouseUpEvent
		/// treats as having no subscribers.
		/// </summary>
		public event _DSpreadPreviewEvents_MouseUpEventHandler MouseUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseUpEventHandler = (_DSpreadPreviewEvents_MouseUpEventHandler) System.Delegate.Combine(mouseUpEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseUpEventHandler = (_DSpreadPreviewEvents_MouseUpEventHandler) System.Delegate.Remove(mouseUpEventHandler, value);
			}
		}
		
		/// <summary>
		/// Same synchronized Combine/Remove pattern, backing mouseMoveEventHandler. The Event
		/// suffix keeps the name distinct from Control.MouseMove.
		/// </summary>
		public event _DSpreadPreviewEvents_MouseMoveEventHandler MouseMoveEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseMoveEventHandler = (_DSpreadPreviewEvents_MouseMoveEventHandler) System.Delegate.Combine(mouseMoveEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseMoveEventHandler = (_DSpreadPreviewEvents_MouseMoveEventHandler) System.Delegate.Remove(mouseMoveEventHandler, value);
			}
		}
		
		/// <summary>
		/// Backs mouseDownEventHandler with the same pattern.
		/// </summary>
		public event _DSpreadPreviewEvents_MouseDownEventHandler MouseDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				mouseDownEventHandler = (_DSpreadPreviewEvents_MouseDownEventHandler) System.Delegate.Combine(mouseDownEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				mouseDownEventHandler = (_DSpreadPreviewEvents_MouseDownEventHandler) System.Delegate.Remove(mouseDownEventHandler, value);
			}
		}
		
		/// <summary>
		/// The key events (KeyUpEvent, KeyPressEvent, KeyDownEvent) use the same pattern. Their
		/// Event suffix keeps them distinct from the Control key events of the same base name.
		/// </summary>
		public event _DSpreadPreviewEvents_KeyUpEventHandler KeyUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyUpEventHandler = (_DSpreadPreviewEvents_KeyUpEventHandler) System.Delegate.Combine(keyUpEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyUpEventHandler = (_DSpreadPreviewEvents_KeyUpEventHandler) System.Delegate.Remove(keyUpEventHandler, value);
			}
		}
		
		public event _DSpreadPreviewEvents_KeyPressEventHandler KeyPressEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyPressEventHandler = (_DSpreadPreviewEvents_KeyPressEventHandler) System.Delegate.Combine(keyPressEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyPressEventHandler = (_DSpreadPreviewEvents_KeyPressEventHandler) System.Delegate.Remove(keyPressEventHandler, value);
			}
		}
		
		public event _DSpreadPreviewEvents_KeyDownEventHandler KeyDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				keyDownEventHandler = (_DSpreadPreviewEvents_KeyDownEventHandler) System.Delegate.Combine(keyDownEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				keyDownEventHandler = (_DSpreadPreviewEvents_KeyDownEventHandler) System.Delegate.Remove(keyDownEventHandler, value);
			}
		}
		
		/// <summary>
		/// Uses the plain EventHandler type. Adding the same handler twice means it is invoked
		/// twice, and each Remove drops one occurrence.
		/// </summary>
		public event EventHandler DblClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				dblClickHandler = (EventHandler) System.Delegate.Combine(dblClickHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				dblClickHandler = (EventHandler) System.Delegate.Remove(dblClickHandler, value);
			}
		}
		
		/// <summary>
		/// Named ClickEvent so that it stays separate from Control.Click. It is stored in
		/// clickEventHandler.
		/// </summary>
		public event EventHandler ClickEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				clickEventHandler = (EventHandler) System.Delegate.Combine(clickEventHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				clickEventHandler = (EventHandler) System.Delegate.Remove(clickEventHandler, value);
			}
		}
		
		/// <summary>
		/// The OLE drag events each have their own argument type. The same synchronized
		/// Combine/Remove pattern applies.
		/// </summary>
		public event _DSpreadPreviewEvents_OLEStartDragEventHandler OLEStartDrag
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleStartDragHandler = (_DSpreadPreviewEvents_OLEStartDragEventHandler) System.Delegate.Combine(oleStartDragHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleStartDragHandler = (_DSpreadPreviewEvents_OLEStartDragEventHandler) System.Delegate.Remove(oleStartDragHandler, value);
			}
		}
		
		public event _DSpreadPreviewEvents_OLESetDataEventHandler OLESetData
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleSetDataHandler = (_DSpreadPreviewEvents_OLESetDataEventHandler) System.Delegate.Combine(oleSetDataHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleSetDataHandler = (_DSpreadPreviewEvents_OLESetDataEventHandler) System.Delegate.Remove(oleSetDataHandler, value);
			}
		}
		
		public event _DSpreadPreviewEvents_OLEGiveFeedbackEventHandler OLEGiveFeedback
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleGiveFeedbackHandler = (_DSpreadPreviewEvents_OLEGiveFeedbackEventHandler) System.Delegate.Combine(oleGiveFeedbackHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleGiveFeedbackHandler = (_DSpreadPreviewEvents_OLEGiveFeedbackEventHandler) System.Delegate.Remove(oleGiveFeedbackHandler, value);
			}
		}
		
		public event _DSpreadPreviewEvents_OLEDragOverEventHandler OLEDragOver
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleDragOverHandler = (_DSpreadPreviewEvents_OLEDragOverEventHandler) System.Delegate.Combine(oleDragOverHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleDragOverHandler = (_DSpreadPreviewEvents_OLEDragOverEventHandler) System.Delegate.Remove(oleDragOverHandler, value);
			}
		}
		
		public event _DSpreadPreviewEvents_OLEDragDropEventHandler OLEDragDrop
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleDragDropHandler = (_DSpreadPreviewEvents_OLEDragDropEventHandler) System.Delegate.Combine(oleDragDropHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleDragDropHandler = (_DSpreadPreviewEvents_OLEDragDropEventHandler) System.Delegate.Remove(oleDragDropHandler, value);
			}
		}
		
		public event _DSpreadPreviewEvents_OLECompleteDragEventHandler OLECompleteDrag
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				oleCompleteDragHandler = (_DSpreadPreviewEvents_OLECompleteDragEventHandler) System.Delegate.Combine(oleCompleteDragHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				oleCompleteDragHandler = (_DSpreadPreviewEvents_OLECompleteDragEventHandler) System.Delegate.Remove(oleCompleteDragHandler, value);
			}
		}
		
		/// <summary>
		/// Zoom carries only System.EventArgs, so handlers must read ZoomState or
		/// PagePercentageActual to learn the new state.
		/// </summary>
		public event EventHandler Zoom
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				zoomHandler = (EventHandler) System.Delegate.Combine(zoomHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				zoomHandler = (EventHandler) System.Delegate.Remove(zoomHandler, value);
			}
		}
		
		/// <summary>
		/// PageChange is the class's DefaultEvent, so double-clicking the control in the designer
		/// wires up this event.
		/// </summary>
		public event _DSpreadPreviewEvents_PageChangeEventHandler PageChange
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				pageChangeHandler = (_DSpreadPreviewEvents_PageChangeEventHandler) System.Delegate.Combine(pageChangeHandler, value);
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				pageChangeHandler = (_DSpreadPreviewEvents_PageChangeEventHandler) System.Delegate.Remove(pageChangeHandler, value);
			}
		}
		
		/// <summary>
		/// Shows the control's about box. SetAboutBoxDelegate in the constructor also routes the
		/// host's about request here, so it throws the same way if ocx is null.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}
		
		/// <summary>
		/// Forwards to the control's OLEDrag method. It throws InvalidActiveXStateException, tagged
		/// MethodInvoke, when the control is not attached.
		/// </summary>
		public virtual void OLEDrag()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.OLEDrag();
		}
		
		/// <summary>
		/// AxHost calls this to hook up events. It needs ocx already set by AttachInterfaces,
		/// because ConnectionPointCookie advises on that object. Any failure, including a null ocx,
		/// is swallowed. That leaves cookie null, and none of the control's events are delivered.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new AxvaSpreadPreviewEventMulticaster(this);
				cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(_DSpreadPreviewEvents));
			}
			catch (System.Exception pException)
			{
			}
		}
		
		/// <summary>
		/// Disconnect ends the sink connection. If cookie was never set, the NullReferenceException
		/// is caught and ignored, so detaching never throws from here.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				cookie.Disconnect();
			}
			catch (System.Exception pException)
			{
			}
		}
		
		/// <summary>
		/// GetOcx returns the created COM object, and the cast pins it to _DSpreadPreview. If the
		/// cast or call fails, the exception is swallowed and ocx stays null. After that every
		/// forwarding member throws InvalidActiveXStateException, and CreateSink cannot connect.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				ocx = (_DSpreadPreview) GetOcx();
			}
			catch (System.Exception pException)
			{
			}
		}
		
		/// <summary>
		/// Each RaiseOn method invokes the multicast delegate only when at least one subscriber
		/// exists. Handlers run in subscription order, with the given sender and event object
		/// passed through unchanged.
		/// </summary>
		internal void RaiseOnMouseUpEvent(object sender, _DSpreadPreviewEvents_MouseUpEvent e)
		{
			if (mouseUpEventHandler != null)
			{
				mouseUpEventHandler(sender, e);
			}
		}
		
		/// <summary>
		/// Same null check before invoking the mouse-move subscribers.
		/// </summary>
		internal void RaiseOnMouseMoveEvent(object sender, _DSpreadPreviewEvents_MouseMoveEvent e)
		{
			if (mouseMoveEventHandler != null)
			{
				mouseMoveEventHandler(sender, e);
			}
		}
		
		/// <summary>
		/// Same null check before invoking the mouse-down subscribers.
		/// </summary>
		internal void RaiseOnMouseDownEvent(object sender, _DSpreadPreviewEvents_MouseDownEvent e)
		{
			if (mouseDownEventHandler != null)
			{
				mouseDownEventHandler(sender, e);
			}
		}
		
		/// <summary>
		/// The key raise methods follow the same pattern. Any values a handler writes into the
		/// event object stay on that object for whoever raised it.
		/// </summary>
		internal void RaiseOnKeyUpEvent(object sender, _DSpreadPreviewEvents_KeyUpEvent e)
		{
			if (keyUpEventHandler != null)
			{
				keyUpEventHandler(sender, e);
			}
		}
		
		internal void RaiseOnKeyPressEvent(object sender, _DSpreadPreviewEvents_KeyPressEvent e)
		{
			if (keyPressEventHandler != null)
			{
				keyPressEventHandler(sender, e);
			}
		}
		
		internal void RaiseOnKeyDownEvent(object sender, _DSpreadPreviewEvents_KeyDownEvent e)
		{
			if (keyDownEventHandler != null)
			{
				keyDownEventHandler(sender, e);
			}
		}
		
		/// <summary>
		/// EventArgs-based raise for double-click. It does nothing when nobody is subscribed.
		/// </summary>
		internal void RaiseOnDblClick(object sender, System.EventArgs e)
		{
			if (dblClickHandler != null)
			{
				dblClickHandler(sender, e);
			}
		}
		
		/// <summary>
		/// Raises ClickEvent only, not the inherited Control.Click.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, System.EventArgs e)
		{
			if (clickEventHandler != null)
			{
				clickEventHandler(sender, e);
			}
		}
		
		/// <summary>
		/// The OLE raise methods pass the typed event object straight through. Handlers that change
		/// its fields do so on that same object.
		/// </summary>
		internal void RaiseOnOLEStartDrag(object sender, _DSpreadPreviewEvents_OLEStartDragEvent e)
		{
			if (oleStartDragHandler != null)
			{
				oleStartDragHandler(sender, e);
			}
		}
		
		internal void RaiseOnOLESetData(object sender, _DSpreadPreviewEvents_OLESetDataEvent e)
		{
			if (oleSetDataHandler != null)
			{
				oleSetDataHandler(sender, e);
			}
		}
		
		internal void RaiseOnOLEGiveFeedback(object sender, _DSpreadPreviewEvents_OLEGiveFeedbackEvent e)
		{
			if (oleGiveFeedbackHandler != null)
			{
				oleGiveFeedbackHandler(sender, e);
			}
		}
		
		internal void RaiseOnOLEDragOver(object sender, _DSpreadPreviewEvents_OLEDragOverEvent e)
		{
			if (oleDragOverHandler != null)
			{
				oleDragOverHandler(sender, e);
			}
		}
		
		internal void RaiseOnOLEDragDrop(object sender, _DSpreadPreviewEvents_OLEDragDropEvent e)
		{
			if (oleDragDropHandler != null)
			{
				oleDragDropHandler(sender, e);
			}
		}
		
		internal void RaiseOnOLECompleteDrag(object sender, _DSpreadPreviewEvents_OLECompleteDragEvent e)
		{
			if (oleCompleteDragHandler != null)
			{
				oleCompleteDragHandler(sender, e);
			}
		}
		
		/// <summary>
		/// Raises Zoom with the given EventArgs. It does nothing without subscribers.
		/// </summary>
		internal void RaiseOnZoom(object sender, System.EventArgs e)
		{
			if (zoomHandler != null)
			{
				zoomHandler(sender, e);
			}
		}
		
		/// <summary>
		/// Raises PageChange, the DefaultEvent, passing the event object through unchanged.
		/// </summary>
		internal void RaiseOnPageChange(object sender, _DSpreadPreviewEvents_PageChangeEvent e)
		{
			if (pageChangeHandler != null)
			{
				pageChangeHandler(sender, e);
			}
		}
	}
}
