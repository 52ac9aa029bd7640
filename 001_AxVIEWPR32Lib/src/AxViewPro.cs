/*
 * Hosts an ActiveX control inside Windows Forms by deriving from AxHost and re-exposing the
 * control's dispatch-interface members as ordinary .NET properties and a method. Each member
 * forwards to the ocx field. When ocx is null, most members throw InvalidActiveXStateException
 * naming the member and whether a get, set or method call was attempted. BackColor and ForeColor
 * instead fall back to the colors stored by the base Control. Color-typed members convert between
 * System.Drawing.Color and OLE color integers through AxHost's static helpers, and Picture
 * converts between Image and an OLE picture object the same way. The private delegate fields at
 * the end are typed by per-event handler delegates, five of which use plain System.EventHandler.
 */
namespace AxVIEWPR32Lib
{
	using System;
	using System.Drawing;
	using System.Runtime.InteropServices;
	using System.Windows.Forms;
	using System.ComponentModel;
	using VIEWPR32Lib;
	
	
	[DefaultEvent("NewParagraphLine")]
	[System.Windows.Forms.AxHost.ClsidAttribute("{aa70c0c3-2d16-11d4-99dd-aad8c1f45126}")]
	[DesignTimeVisible(true)]
	public partial class AxViewPro : System.Windows.Forms.AxHost
	{
		
		/// <summary>
		/// Typed reference to the hosted control's dispatch interface, through which every property
		/// read, property write and method call in this class travels. Each member tests it against
		/// null before touching it, so code that runs before the control is live, or after it is
		/// gone, gets an exception or a base-class value instead of a null dereference.
		/// </summary>
		private VIEWPR32Lib._DViewPro ocx;
		
		private AxViewProEventMulticaster eventMulticaster;
		
		/// <summary>
		/// A ConnectionPointCookie represents one connection between a sink object and a COM
		/// connection point; calling Disconnect on it ends that connection.
		/// </summary>
		private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
		
		/// <summary>
		/// The class id string handed to AxHost must be the same GUID as the ClsidAttribute above,
		/// written without braces; AxHost uses it to create the COM control, so the two values must
		/// change together.
		/// </summary>
		public AxViewPro() : 
				base("aa70c0c3-2d16-11d4-99dd-aad8c1f45126")
		{
			// Registers this.AboutBox with AxHost as the about-box callback, so a request to show
			// the about box is routed to that method.
			SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
		}
		
		/// <summary>
		/// Hidden stops the Forms designer from writing this property into generated form code.
		/// ComAliasName marks the COM-side value as an unsigned 32-bit OLE color rather than a .NET
		/// Color, which is why both accessors convert.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		[DispId(91)]
		public virtual System.Drawing.Color AmbientColor
		{
			get
			{
				// This null guard, repeated in every forwarding accessor below, is the only state
				// check the wrapper makes; it does not test whether the control has finished
				// initialising.
				if ((ocx == null))
				{
					// The exception carries the property name and PropertyGet, so the message
					// tells the caller exactly which access failed.
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AmbientColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// OLE colors store red in the low byte, then green, then blue. For example
				// 0x000000FF comes back as opaque red and 0x00FF8000 as R=0, G=128, B=255. The
				// resulting Color always has full alpha.
				return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.AmbientColor);
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AmbientColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				// Alpha has no place in an OLE color, so it is dropped. Color.FromArgb(128, 255,
				// 0, 0) is sent as 0x000000FF and reads back through the getter as fully opaque
				// red.
				ocx.AmbientColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Exposes the control's picture as a System.Drawing.Image, while the COM side holds a
		/// stdole.StdPicture; neither accessor keeps a copy, so each read converts afresh from the
		/// control.
		/// </summary>
		[ComAliasName("stdole.StdPicture")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(92)]
		public virtual System.Drawing.Image Picture
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Picture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// GetPictureFromIPicture builds a .NET Image from the OLE picture the control
				// returns, so two reads produce two separate Image objects.
				return System.Windows.Forms.AxHost.GetPictureFromIPicture(ocx.Picture);
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Picture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				// GetIPictureFromPicture returns a value typed as object, so the cast to
				// stdole.StdPicture is needed to match the interop property's declared type.
				ocx.Picture = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value)));
			}
		}
		
		/// <summary>
		/// Enum-typed members like this pass the value through unchanged; the wrapper does no range
		/// check, so any integer cast to enumPageSize reaches the control as given, and any
		/// validation is the control's own.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1)]
		public virtual VIEWPR32Lib.enumPageSize PageSize
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageSize;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				// The COM call is synchronous: this setter returns only after the control's own
				// setter returns, so any repaint or recalculation the control does in response
				// happens inside this assignment.
				ocx.PageSize = value;
			}
		}
		
		/// <summary>
		/// Declared as short, so only -32768 through 32767 can be represented; the control decides
		/// which of those values it accepts.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(93)]
		public virtual short Zoom
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Zoom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Zoom;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Zoom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				// A caller holding an int must cast it. Under unchecked arithmetic (short)40000
				// wraps to 40000 - 65536 = -25536, which is what the control would then receive.
				ocx.Zoom = value;
			}
		}
		
		/// <summary>
		/// DispId -501 is the standard OLE dispatch id for the stock BackColor property. Unlike the
		/// members above, this one overrides Control.BackColor, and Browsable(true) makes it show
		/// in the property grid.
		/// </summary>
		[ComAliasName("System.UInt32")]
		[DispId(-501)]
		[System.ComponentModel.Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Color BackColor
		{
			get
			{
				// The control is queried only when it exists and AxHost's PropsValid reports its
				// properties valid; reading during setup therefore returns the base value instead
				// of throwing.
				if (((ocx != null) 
							&& base.PropsValid()))
				{
					return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.BackColor);
				}
				// Fallback path. Returns whatever the base Control stored, which includes a color
				// assigned through the setter before ocx existed.
				return base.BackColor;
			}
			set
			{
				// The base is updated first and unconditionally. A color set before the control is
				// live is still remembered by Control and reported by the getter's fallback path.
				base.BackColor = value;
				if ((ocx != null))
				{
					// Forwarded only when the control exists; if ocx is null the base value alone
					// changes and no exception is thrown, unlike the other setters in this class.
					ocx.BackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
				}
			}
		}
		
		/// <summary>
		/// ChangeHorz and ChangeVert are plain int pass-throughs with no conversion; both accessors
		/// throw when ocx is null.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(2)]
		public virtual int ChangeHorz
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ChangeHorz;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ChangeHorz = value;
			}
		}
		
		[DispId(3)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int ChangeVert
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ChangeVert;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ChangeVert = value;
			}
		}
		
		/// <summary>
		/// Another enum pass-through. Because assignment is a direct synchronous call into the
		/// control, whatever the control does when Action is set finishes before the setter
		/// returns.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(4)]
		public virtual VIEWPR32Lib.enumAction Action
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Action", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Action;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Action", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Action = value;
			}
		}
		
		/// <summary>
		/// Integer pass-through to the control; no unit conversion happens in the wrapper.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(5)]
		public virtual int PenWidth
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PenWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PenWidth;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PenWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PenWidth = value;
			}
		}
		
		/// <summary>
		/// The four margin properties (Left, Top, Right, Bottom) are independent int pass-throughs;
		/// the wrapper does not relate them to each other or to PageWidth and PageHeight.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(6)]
		public virtual int MarginLeft
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginLeft;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginLeft = value;
			}
		}
		
		[DispId(7)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int MarginTop
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginTop;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginTop = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(8)]
		public virtual int MarginRight
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginRight;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginRight = value;
			}
		}
		
		[DispId(9)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int MarginBottom
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MarginBottom;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MarginBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MarginBottom = value;
			}
		}
		
		/// <summary>
		/// GridCellWidth and GridCellHeight are forwarded as int; GridHorz and GridVert further
		/// down are separate short properties.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(10)]
		public virtual int GridCellWidth
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridCellWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GridCellWidth;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridCellWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GridCellWidth = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(11)]
		public virtual int GridCellHeight
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridCellHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GridCellHeight;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridCellHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GridCellHeight = value;
			}
		}
		
		/// <summary>
		/// Enum pass-through; the getter returns the control's current enumPenStyle value as
		/// reported over COM.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(12)]
		public virtual VIEWPR32Lib.enumPenStyle PenStyle
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PenStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PenStyle;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PenStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PenStyle = value;
			}
		}
		
		/// <summary>
		/// Declared short, unlike the int MoveContentHorz and MoveContentVert; values outside
		/// -32768 through 32767 cannot be passed.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(94)]
		public virtual short ScaleContentHorz
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleContentHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScaleContentHorz;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleContentHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScaleContentHorz = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(95)]
		public virtual short ScaleContentVert
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleContentVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScaleContentVert;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleContentVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScaleContentVert = value;
			}
		}
		
		/// <summary>
		/// Enum pass-through. Whether changing it affects PageWidth or PageHeight is up to the
		/// control, not this wrapper.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(96)]
		public virtual VIEWPR32Lib.enumOrientation Orientation
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Orientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Orientation;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Orientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Orientation = value;
			}
		}
		
		/// <summary>
		/// DispId -513 is the standard OLE dispatch id for the stock ForeColor property; the
		/// accessors follow the same base-fallback rules as BackColor.
		/// </summary>
		[ComAliasName("System.UInt32")]
		[DispId(-513)]
		[System.ComponentModel.Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Color ForeColor
		{
			get
			{
				// As in BackColor, both a non-null ocx and PropsValid are required before asking
				// the control; otherwise Control.ForeColor answers.
				if (((ocx != null) 
							&& base.PropsValid()))
				{
					return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.ForeColor);
				}
				return base.ForeColor;
			}
			set
			{
				// Stored in the base first, so the value survives while ocx is null and is then
				// what the getter reports.
				base.ForeColor = value;
				if ((ocx != null))
				{
					ocx.ForeColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
				}
			}
		}
		
		/// <summary>
		/// Enum pass-through with the usual null guard on both accessors.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(13)]
		public virtual VIEWPR32Lib.enumFillStyle FillStyle
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FillStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FillStyle;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FillStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FillStyle = value;
			}
		}
		
		/// <summary>
		/// Enum pass-through; the value reaches the control unchanged.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(14)]
		public virtual VIEWPR32Lib.enumBackgroundMode BackgroundMode
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BackgroundMode;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackgroundMode = value;
			}
		}
		
		/// <summary>
		/// MoveContentHorz and MoveContentVert are int, while ScaleContentHorz and ScaleContentVert
		/// are short; the types differ, so a cast may be needed when copying values between them.
		/// </summary>
		[DispId(97)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int MoveContentHorz
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveContentHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MoveContentHorz;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveContentHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MoveContentHorz = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(98)]
		public virtual int MoveContentVert
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveContentVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MoveContentVert;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MoveContentVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MoveContentVert = value;
			}
		}
		
		/// <summary>
		/// Declared short, so page numbers are limited to at most 32767; the wrapper does not
		/// compare CurrentPage with TotalPages.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(99)]
		public virtual short CurrentPage
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentPage;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentPage = value;
			}
		}
		
		/// <summary>
		/// Both accessors are exposed, so TotalPages can be assigned as well as read; the wrapper
		/// forwards either way without checks.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(100)]
		public virtual short TotalPages
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalPages", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TotalPages;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TotalPages", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TotalPages = value;
			}
		}
		
		/// <summary>
		/// CurrentX and CurrentY are int pass-throughs, separate members from the X and Y
		/// properties further down.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(101)]
		public virtual int CurrentX
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentX;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentX", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentX = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(102)]
		public virtual int CurrentY
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CurrentY;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentY", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CurrentY = value;
			}
		}
		
		/// <summary>
		/// Declared short; the wrapper forwards the number as given and applies no unit conversion.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(15)]
		public virtual short TextAngle
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextAngle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TextAngle;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextAngle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TextAngle = value;
			}
		}
		
		/// <summary>
		/// ObjectWidth and ObjectHeight are int pass-throughs forwarded without adjustment;
		/// KeepAspect is a separate member the wrapper does not consult here.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(16)]
		public virtual int ObjectWidth
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ObjectWidth;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectWidth = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(17)]
		public virtual int ObjectHeight
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ObjectHeight;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectHeight = value;
			}
		}
		
		/// <summary>
		/// Declared float, a 4-byte single. Values like 1.5f are exact, while 0.1f is stored as the
		/// nearest single-precision value.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(18)]
		public virtual float ScaleObjectHorz
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleObjectHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScaleObjectHorz;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleObjectHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScaleObjectHorz = value;
			}
		}
		
		/// <summary>
		/// Same float pass-through as ScaleObjectHorz, for the vertical axis.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(19)]
		public virtual float ScaleObjectVert
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleObjectVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScaleObjectVert;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ScaleObjectVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScaleObjectVert = value;
			}
		}
		
		/// <summary>
		/// Int pass-through with a setter as well as a getter.
		/// </summary>
		[DispId(103)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int TextHeight
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TextHeight;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TextHeight = value;
			}
		}
		
		/// <summary>
		/// GridHorz and GridVert are short, unlike the int GridCellWidth and GridCellHeight, so
		/// each pair needs its own range handling.
		/// </summary>
		[DispId(104)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short GridHorz
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GridHorz;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GridHorz = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(105)]
		public virtual short GridVert
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GridVert;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GridVert = value;
			}
		}
		
		/// <summary>
		/// Enum pass-through; ObjectBorderColor further down is a separate color-converted
		/// property.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(20)]
		public virtual VIEWPR32Lib.enumObjectBorderStyle ObjectBorderStyle
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectBorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ObjectBorderStyle;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectBorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectBorderStyle = value;
			}
		}
		
		/// <summary>
		/// String pass-through. The wrapper neither parses nor validates the text, so any format is
		/// the control's to interpret.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(27)]
		public virtual string ObjectPath
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ObjectPath;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectPath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectPath = value;
			}
		}
		
		/// <summary>
		/// Boolean pass-through; the interop layer handles conversion to and from the COM boolean
		/// representation.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(28)]
		public virtual bool ObjectEdit
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectEdit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ObjectEdit;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectEdit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectEdit = value;
			}
		}
		
		/// <summary>
		/// Declared short and forwarded unchanged in both directions.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(29)]
		public virtual short PageAdvance
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageAdvance", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageAdvance;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageAdvance", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageAdvance = value;
			}
		}
		
		/// <summary>
		/// Boolean pass-through with the standard null guard.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(30)]
		public virtual bool KeepAspect
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("KeepAspect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.KeepAspect;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("KeepAspect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.KeepAspect = value;
			}
		}
		
		/// <summary>
		/// MouseZoom and the following MouseScroll are independent boolean pass-throughs; the
		/// wrapper does not tie one to the other.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(31)]
		public virtual bool MouseZoom
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseZoom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MouseZoom;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseZoom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MouseZoom = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(32)]
		public virtual bool MouseScroll
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseScroll", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MouseScroll;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseScroll", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MouseScroll = value;
			}
		}
		
		/// <summary>
		/// Color conversion as in AmbientColor: for example Color.Red leaves as 0x000000FF, and any
		/// alpha channel is lost on the way.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		[DispId(33)]
		public virtual System.Drawing.Color EditBoxColor
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditBoxColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.EditBoxColor);
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditBoxColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.EditBoxColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Same Color-to-OLE conversion in both directions; reading back always yields a fully
		/// opaque color.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		[DispId(34)]
		public virtual System.Drawing.Color ObjectBorderColor
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectBorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.ObjectBorderColor);
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectBorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectBorderColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Color-converted pass-through, following the same conversion rules as the other color
		/// members.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		[DispId(35)]
		public virtual System.Drawing.Color ObjectBKColor
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectBKColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.ObjectBKColor);
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectBKColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectBKColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// String pass-through. Nothing here checks that the path exists or is well formed before
		/// handing it to the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(36)]
		public virtual string FilePath
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilePath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FilePath;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilePath", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FilePath = value;
			}
		}
		
		/// <summary>
		/// Declared short and forwarded unchanged.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(37)]
		public virtual short ObjectPageIndex
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectPageIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ObjectPageIndex;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ObjectPageIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ObjectPageIndex = value;
			}
		}
		
		/// <summary>
		/// Int pass-through. Control has no member named X, so this is a new member rather than an
		/// override.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(38)]
		public virtual int X
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("X", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.X;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("X", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.X = value;
			}
		}
		
		/// <summary>
		/// Int pass-through paired with X; the two are set and read independently.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(39)]
		public virtual int Y
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Y", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Y;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Y", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Y = value;
			}
		}
		
		/// <summary>
		/// Enum pass-through typed by VIEWPR32Lib.enumPrintDialog.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(40)]
		public virtual VIEWPR32Lib.enumPrintDialog PrintDialog
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PrintDialog;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PrintDialog = value;
			}
		}
		
		/// <summary>
		/// String pass-through; String2 and String3 below are separate properties with identical
		/// forwarding.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(41)]
		public virtual string String
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("String", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.String;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("String", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.String = value;
			}
		}
		
		/// <summary>
		/// String pass-through; the wrapper does not interpret the format text.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(42)]
		public virtual string TableFormat
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TableFormat", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TableFormat;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TableFormat", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TableFormat = value;
			}
		}
		
		/// <summary>
		/// Same string forwarding as String; each of the three string slots is read and written on
		/// its own.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(43)]
		public virtual string String2
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("String2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.String2;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("String2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.String2 = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(44)]
		public virtual string String3
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("String3", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.String3;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("String3", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.String3 = value;
			}
		}
		
		/// <summary>
		/// PageWidth and PageHeight are int pass-throughs with setters, forwarded without checks
		/// against the margins.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(45)]
		public virtual int PageWidth
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageWidth;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageWidth = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(46)]
		public virtual int PageHeight
		{
			get
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageHeight;
			}
			set
			{
				if ((ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PageHeight = value;
			}
		}
		
		/// <summary>
		/// The Data of the object that ObjectPath ("file;objectName") names.
		/// </summary>
		public virtual string GetObject()
		{
			// The only method in this class follows the same guard pattern as the properties.
			if ((ocx == null))
			{
				// MethodInvoke, rather than PropertyGet or PropertySet, is passed so the exception
				// reports a failed method call.
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetObject", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The control's returned string goes back to the caller as is, with no conversion.
			return ocx.GetObject();
		}
		
		/// <summary>
		/// Each field below holds a delegate whose type matches one event of the control; a field
		/// stays null until a handler is assigned to it.
		/// </summary>
		private _DViewProEvents_NewPictureEventHandler _DViewProEvents_NewPictureEvent;
		
		private _DViewProEvents_KeyEventEventHandler _DViewProEvents_KeyEventEvent;
		
		private _DViewProEvents_MouseSelectEventHandler _DViewProEvents_MouseSelectEvent;
		
		/// <summary>
		/// Typed as plain System.EventHandler, so handlers receive only a sender and an EventArgs;
		/// the same holds for the UpdateDocument, PrintAbort, NewPrintJobAfter and NewPrintJob
		/// fields.
		/// </summary>
		private System.EventHandler _DViewProEvents_ScrollChangeEvent;
		
		private _DViewProEvents_NewFontEventHandler _DViewProEvents_NewFontEvent;
		
		private _DViewProEvents_DragAndDropMouseUpEventHandler _DViewProEvents_DragAndDropMouseUpEvent;
		
		private System.EventHandler _DViewProEvents_UpdateDocumentEvent;
		
		private _DViewProEvents_NewObjectAfterEventHandler _DViewProEvents_NewObjectAfterEvent;
		
		private _DViewProEvents_NewObjectEventHandler _DViewProEvents_NewObjectEvent;
		
		private _DViewProEvents_PrintDialogAfterEventHandler _DViewProEvents_PrintDialogAfterEvent;
		
		private System.EventHandler _DViewProEvents_PrintAbortEvent;
		
		private _DViewProEvents_ObjectPositionAfterEventHandler _DViewProEvents_ObjectPositionAfterEvent;
		
		private _DViewProEvents_ScriptMessageEventHandler _DViewProEvents_ScriptMessageEvent;
		
		private _DViewProEvents_NewTableCellRTFEventHandler _DViewProEvents_NewTableCellRTFEvent;
		
		private _DViewProEvents_NewLineRTFEventHandler _DViewProEvents_NewLineRTFEvent;
		
		private _DViewProEvents_NewPageAfterEventHandler _DViewProEvents_NewPageAfterEvent;
		
		private _DViewProEvents_NewPageBeforeEventHandler _DViewProEvents_NewPageBeforeEvent;
		
		private _DViewProEvents_MouseEventEventHandler _DViewProEvents_MouseEventEvent;
		
		private _DViewProEvents_NewPrintPageAfterEventHandler _DViewProEvents_NewPrintPageAfterEvent;
		
		private _DViewProEvents_NewPrintPageEventHandler _DViewProEvents_NewPrintPageEvent;
		
		private System.EventHandler _DViewProEvents_NewPrintJobAfterEvent;
		
		private System.EventHandler _DViewProEvents_NewPrintJobEvent;
		
		private _DViewProEvents_NewPolyPointEventHandler _DViewProEvents_NewPolyPointEvent;
		
		private _DViewProEvents_NewTableCellEventHandler _DViewProEvents_NewTableCellEvent;
		
		private _DViewProEvents_NewTableCellAfterEventHandler _DViewProEvents_NewTableCellAfterEvent;
		
		/// <summary>
		/// The class's DefaultEvent attribute names NewParagraphLine; this field's handler type
		/// carries that same name.
		/// </summary>
		private _DViewProEvents_NewParagraphLineEventHandler _DViewProEvents_NewParagraphLineEvent;
		
		/// <summary>
		/// Like the others, a delegate field typed by its own handler delegate,
		/// _DViewProEvents_ErrorEventHandler.
		/// </summary>
		private _DViewProEvents_ErrorEventHandler _DViewProEvents_ErrorEvent;
	}
}
