/*
 * Wraps an ActiveX button in a Windows Forms AxHost, forwards properties and methods to its COM
 * object, and re-raises its events as .NET events. AttachInterfaces fills ocx from GetOcx. Then
 * CreateSink connects an AxJeweledButtonEventMulticaster to the control's event interface, and
 * DetachSink closes that connection. While ocx is null, every property and method except Font
 * throws InvalidActiveXStateException. For each event, the control calls a multicaster method with
 * ref arguments, which wraps them in an event object and calls the matching RaiseOn method here.
 * It then copies the fields back, so handlers can change the values the control receives.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using AxHost = System.Windows.Forms.AxHost;

namespace AxJwldButn2b{
/// <summary>
/// ClickEvent is the default event a designer wires up; the GUID in the Clsid attribute and the one
/// passed to the base constructor are the same value and must stay so.
/// </summary>
[DefaultEvent("ClickEvent")]
 [DesignTimeVisible(true)]
[AxHost.Clsid("{fa8c7812-6e07-4068-9c0f-7bd7b67d7533}")]
 public class AxJeweledButton : AxHost
{
	/// <summary>
	/// Typed COM interface of the hosted control; null until AttachInterfaces casts GetOcx
	/// successfully, which is why each member checks it first.
	/// </summary>
	private JwldButn2b._JeweledButton ocx = null;

	/// <summary>
	/// Event sink handed to the connection point in CreateSink; it holds this host as its parent so
	/// it can call the RaiseOn methods.
	/// </summary>
	private AxJeweledButtonEventMulticaster eventMulticaster = null;

	public AxJeweledButton() : base("fa8c7812-6e07-4068-9c0f-7bd7b67d7533")
{
		// Routes the host's about-box request to About, which throws if the control isn't attached
		// yet.
		this.SetAboutBoxDelegate(new AboutBoxDelegate(this.About));

}

	/// <summary>
	/// Read-only, hidden from the property grid and never written into designer-generated code.
	/// </summary>
	[
		DispId(1745027083)
	,	ComAliasName("System.Int32")
	,	Browsable(false)
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual int hwnd
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("hwnd", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return ocx.hwnd;
		}
	} // hwnd property


	/// <summary>
	/// Hidden serialization on this and the following properties means the designer writes none of
	/// them into generated code.
	/// </summary>
	[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	,	DispId(1745027082)
	]
	public virtual VBRUN.MousePointerConstants MousePointer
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
	} // MousePointer property


	/// <summary>
	/// Converted between a .NET Image and the control's StdPicture with AxHost's picture helpers in
	/// both directions.
	/// </summary>
	[
		DispId(1745027081)
	,	ComAliasName("stdole.StdPicture")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual Image MouseIcon
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return GetPictureFromIPicture((stdole.StdPicture)ocx.MouseIcon);
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("MouseIcon", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.MouseIcon = (stdole.StdPicture)GetIPictureFromPicture(value);
		}
	} // MouseIcon property


	/// <summary>
	/// DispId -518 is the standard OLE caption dispatch ID, unlike the control-specific IDs on the
	/// other properties.
	/// </summary>
	[
		DispId(-518)
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual string Caption
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return ocx.Caption;
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.Caption = value;
		}
	} // Caption property


	[
		DispId(1745027080)
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual JwldButn2b.XBPicturePosition PicturePosition
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PicturePosition", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return ocx.PicturePosition;
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PicturePosition", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.PicturePosition = value;
		}
	} // PicturePosition property


	[
		DispId(1745027079)
	,	ComAliasName("stdole.StdPicture")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual Image Picture
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return GetPictureFromIPicture((stdole.StdPicture)ocx.Picture);
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.Picture = (stdole.StdPicture)GetIPictureFromPicture(value);
		}
	} // Picture property


	[
		DispId(1745027078)
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual JwldButn2b.XBPictureSize PictureSize
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PictureSize", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return ocx.PictureSize;
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PictureSize", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.PictureSize = value;
		}
	} // PictureSize property


	/// <summary>
	/// The control stores colors as OLE color values (UInt32 alias); AxHost's color helpers convert
	/// them to and from System.Drawing.Color on each get and set.
	/// </summary>
	[
		DispId(1745027077)
	,	ComAliasName("System.UInt32")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual Color BorderColor_Outer
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BorderColor_Outer", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return GetColorFromOleColor(ocx.BorderColor_Outer);
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BorderColor_Outer", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.BorderColor_Outer = GetOleColorFromColor(value);
		}
	} // BorderColor_Outer property


	[
		DispId(1745027076)
	,	ComAliasName("System.UInt32")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual Color BorderColor_Hover
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BorderColor_Hover", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return GetColorFromOleColor(ocx.BorderColor_Hover);
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BorderColor_Hover", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.BorderColor_Hover = GetOleColorFromColor(value);
		}
	} // BorderColor_Hover property


	[
		DispId(1745027075)
	,	ComAliasName("System.UInt32")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual Color BorderColor_Inner
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BorderColor_Inner", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return GetColorFromOleColor(ocx.BorderColor_Inner);
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BorderColor_Inner", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.BorderColor_Inner = GetOleColorFromColor(value);
		}
	} // BorderColor_Inner property


	/// <summary>
	/// The Ctl prefix keeps this apart from the BackColor the host inherits from Control; it reads
	/// and writes the control's own BackColor.
	/// </summary>
	[
		DispId(1745027074)
	,	ComAliasName("System.UInt32")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual Color CtlBackColor
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return GetColorFromOleColor(ocx.BackColor);
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.BackColor = GetOleColorFromColor(value);
		}
	} // CtlBackColor property


	/// <summary>
	/// Maps to the control's ForeColor, kept apart from the inherited Control.ForeColor by the Ctl
	/// prefix.
	/// </summary>
	[
		DispId(1745027073)
	,	ComAliasName("System.UInt32")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual Color CtlForeColor
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return GetColorFromOleColor(ocx.ForeColor);
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlForeColor", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.ForeColor = GetOleColorFromColor(value);
		}
	} // CtlForeColor property


	/// <summary>
	/// Maps to the control's Enabled, separate from the host's inherited Enabled, so the two can
	/// differ.
	/// </summary>
	[
		DispId(1745027072)
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public virtual bool CtlEnabled
	{
		get
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
			}
			return ocx.Enabled;
		}
		set
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertySet);
			}
			ocx.Enabled = value;
		}
	} // CtlEnabled property


	/// <summary>
	/// Unlike the other properties, Font works before the control is attached: the getter falls
	/// back to base.Font when ocx is null or PropsValid returns false.
	/// </summary>
	[
		Browsable(true)
	,	DispId(-512)
	,	ComAliasName("stdole.StdFont")
	,	DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
	]
	public override Font Font
	{
		get
		{
			if (ocx != null && PropsValid())
			{
				return GetFontFromIFont(ocx.Font);
			}
			else
			{
				return base.Font;
			}
		}
		set
		{
			// The base font is always stored first, so a font set before attachment is kept on the
			// host even though nothing is pushed to the control.
			base.Font = value;
			if (ocx != null)
			{
				ocx.Font = (stdole.StdFont)GetIFontFromFont(value);
			}
		}
	} // Font property


	/// <summary>
	/// Events are raised only through the RaiseOn methods. The Event suffix on the mouse, key and
	/// click names avoids clashing with Control's own MouseUp, KeyDown, Click and so on. MouseIn
	/// and MouseOut need no suffix.
	/// </summary>
	public event __JeweledButton_MouseOutEventHandler MouseOut;
	public event __JeweledButton_MouseInEventHandler MouseIn;
	public event __JeweledButton_MouseUpEventHandler MouseUpEvent;
	public event __JeweledButton_MouseMoveEventHandler MouseMoveEvent;
	public event __JeweledButton_MouseDownEventHandler MouseDownEvent;
	public event __JeweledButton_KeyUpEventHandler KeyUpEvent;
	public event __JeweledButton_KeyPressEventHandler KeyPressEvent;
	public event __JeweledButton_KeyDownEventHandler KeyDownEvent;
    /// <summary>
    /// Plain EventHandler because the control's Click carries no arguments.
    /// </summary>
    public event EventHandler ClickEvent;




	public virtual void About()
	{
		if (ocx == null)
				{
		throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.MethodInvoke);
				}
		ocx.About();
	}


	/// <summary>
	/// Calls the control's own Refresh; the inherited Control.Refresh is a different method.
	/// </summary>
	public virtual void CtlRefresh()
	{
		if (ocx == null)
				{
		throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
				}
		ocx.Refresh();
	}


	/// <summary>
	/// Connection handle created in CreateSink and disconnected in DetachSink; stays null if the
	/// connection was never made.
	/// </summary>
	ConnectionPointCookie cookie;

	/// <summary>
	/// The try block catches any failure in building the multicaster or connecting, leaving no
	/// event sink attached and raising no error, so events simply never fire.
	/// </summary>
	protected override void CreateSink()
	{
		// Create the Event Binder for the control.
		try 
		{
			 // open a Connection point to listen for event firings from the control
			eventMulticaster = new AxJeweledButtonEventMulticaster(this);
			// The interface type names the source interface the control fires on, which the
			// multicaster implements.
			cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(JwldButn2b.__JeweledButton));
		}
		catch (Exception )
		{
		}
	}

	/// <summary>
	/// If cookie is null or Disconnect throws, the exception is caught and detaching completes
	/// silently.
	/// </summary>
	protected override void DetachSink()
	{
		try 
		{
			 // close the connection point
			cookie.Disconnect();
		}
		catch (Exception ) 
		{

		}

	}

	/// <summary>
	/// A failed cast is caught and leaves ocx null, so later property and method calls throw
	/// InvalidActiveXStateException.
	/// </summary>
	protected override void AttachInterfaces()
	{
		try 
		{
		
			ocx = (JwldButn2b._JeweledButton)this.GetOcx();
		}
		catch (Exception )
		{
		}
	}

	internal void RaiseOnMouseOut(object sender, __JeweledButton_MouseOutEvent e)
	{
	// With no subscribers the event is null, so the check makes an unhandled control event a
	// no-op.
	if (MouseOut != null){
		MouseOut(sender, e);
		}
	}
	internal void RaiseOnMouseIn(object sender, __JeweledButton_MouseInEvent e)
	{
	if (MouseIn != null){
		MouseIn(sender, e);
		}
	}
	internal void RaiseOnMouseUpEvent(object sender, __JeweledButton_MouseUpEvent e)
	{
	if (MouseUpEvent != null){
		MouseUpEvent(sender, e);
		}
	}
	internal void RaiseOnMouseMoveEvent(object sender, __JeweledButton_MouseMoveEvent e)
	{
	if (MouseMoveEvent != null){
		MouseMoveEvent(sender, e);
		}
	}
	internal void RaiseOnMouseDownEvent(object sender, __JeweledButton_MouseDownEvent e)
	{
	if (MouseDownEvent != null){
		MouseDownEvent(sender, e);
		}
	}
	internal void RaiseOnKeyUpEvent(object sender, __JeweledButton_KeyUpEvent e)
	{
	if (KeyUpEvent != null){
		KeyUpEvent(sender, e);
		}
	}
	internal void RaiseOnKeyPressEvent(object sender, __JeweledButton_KeyPressEvent e)
	{
	if (KeyPressEvent != null){
		KeyPressEvent(sender, e);
		}
	}
	internal void RaiseOnKeyDownEvent(object sender, __JeweledButton_KeyDownEvent e)
	{
	if (KeyDownEvent != null){
		KeyDownEvent(sender, e);
		}
	}
	/// <summary>
	/// The multicaster passes the host as sender, so handlers see the AxJeweledButton rather than
	/// the sink object.
	/// </summary>
	internal void RaiseOnClickEvent(object sender, EventArgs e)
	{
	if (ClickEvent != null){
		ClickEvent(sender, e);
		}
	}
}



#region __JeweledButton Event class

/// <summary>
/// Event objects expose public mutable fields because the multicaster reads them back after
/// handlers run and writes them into the control's ref arguments.
/// </summary>
public class __JeweledButton_MouseOutEvent
{
	public short shift;
	public __JeweledButton_MouseOutEvent(short shift)
	{
		this.shift = shift;
	}
}
public class __JeweledButton_MouseInEvent
{
	public short shift;
	public __JeweledButton_MouseInEvent(short shift)
	{
		this.shift = shift;
	}
}
public class __JeweledButton_MouseUpEvent
{
	/// <summary>
	/// Field values are passed through unchanged unless a handler assigns them; the control then
	/// receives whatever value is left here.
	/// </summary>
	public short button;
	public short shift;
	public float x;
	public float y;
	public __JeweledButton_MouseUpEvent(short button, short shift, float x, float y)
	{
		this.button = button;
		this.shift = shift;
		this.x = x;
		this.y = y;
	}
}
public class __JeweledButton_MouseMoveEvent
{
	public short button;
	public short shift;
	public float x;
	public float y;
	public __JeweledButton_MouseMoveEvent(short button, short shift, float x, float y)
	{
		this.button = button;
		this.shift = shift;
		this.x = x;
		this.y = y;
	}
}
public class __JeweledButton_MouseDownEvent
{
	public short button;
	public short shift;
	public float x;
	public float y;
	public __JeweledButton_MouseDownEvent(short button, short shift, float x, float y)
	{
		this.button = button;
		this.shift = shift;
		this.x = x;
		this.y = y;
	}
}
public class __JeweledButton_KeyUpEvent
{
	public short keyCode;
	public short shift;
	public __JeweledButton_KeyUpEvent(short keyCode, short shift)
	{
		this.keyCode = keyCode;
		this.shift = shift;
	}
}
public class __JeweledButton_KeyPressEvent
{
	/// <summary>
	/// A handler that sets keyAscii to 0 makes the multicaster pass 0 back to the control's ref
	/// argument.
	/// </summary>
	public short keyAscii;
	public __JeweledButton_KeyPressEvent(short keyAscii)
	{
		this.keyAscii = keyAscii;
	}
}
public class __JeweledButton_KeyDownEvent
{
	public short keyCode;
	public short shift;
	public __JeweledButton_KeyDownEvent(short keyCode, short shift)
	{
		this.keyCode = keyCode;
		this.shift = shift;
	}
}
#endregion


#region AxHost provided Event Multicaster class

/// <summary>
/// Implements the control's event interface; the connection point calls these methods, and each one
/// forwards to the parent host.
/// </summary>
public class AxJeweledButtonEventMulticaster : JwldButn2b.__JeweledButton 
{
	/// <summary>
	/// Set once in the constructor; each relay method calls through it, so it must be a live host.
	/// </summary>
	AxJeweledButton parent;
	

	// constructor
	public AxJeweledButtonEventMulticaster(AxJeweledButton parent)
	{
		this.parent = parent;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void MouseOut(ref short shift)
	{
		// Wraps the ref argument in an event object so handlers can read and change it.
		__JeweledButton_MouseOutEvent e = new __JeweledButton_MouseOutEvent(shift);
		parent.RaiseOnMouseOut(parent, e);
		// Copies the possibly changed value back into the ref argument so the control sees the
		// handler's edit.
		shift = e.shift;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void MouseIn(ref short shift)
	{
		__JeweledButton_MouseInEvent e = new __JeweledButton_MouseInEvent(shift);
		parent.RaiseOnMouseIn(parent, e);
		shift = e.shift;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void MouseUp(ref short button, ref short shift, ref float x, ref float y)
	{
		// All four ref values go into one event object; handlers may change any of them.
		__JeweledButton_MouseUpEvent e = new __JeweledButton_MouseUpEvent(button, shift, x, y);
		parent.RaiseOnMouseUpEvent(parent, e);
		// Writes every field back, including ones no handler touched, which then return unchanged.
		button = e.button;
		shift = e.shift;
		x = e.x;
		y = e.y;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void MouseMove(ref short button, ref short shift, ref float x, ref float y)
	{
		__JeweledButton_MouseMoveEvent e = new __JeweledButton_MouseMoveEvent(button, shift, x, y);
		parent.RaiseOnMouseMoveEvent(parent, e);
		button = e.button;
		shift = e.shift;
		x = e.x;
		y = e.y;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void MouseDown(ref short button, ref short shift, ref float x, ref float y)
	{
		__JeweledButton_MouseDownEvent e = new __JeweledButton_MouseDownEvent(button, shift, x, y);
		parent.RaiseOnMouseDownEvent(parent, e);
		button = e.button;
		shift = e.shift;
		x = e.x;
		y = e.y;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void KeyUp(ref short keyCode, ref short shift)
	{
		// Key code and shift travel together and are both copied back after handlers run.
		__JeweledButton_KeyUpEvent e = new __JeweledButton_KeyUpEvent(keyCode, shift);
		parent.RaiseOnKeyUpEvent(parent, e);
		keyCode = e.keyCode;
		shift = e.shift;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void KeyPress(ref short keyAscii)
	{
		__JeweledButton_KeyPressEvent e = new __JeweledButton_KeyPressEvent(keyAscii);
		parent.RaiseOnKeyPressEvent(parent, e);
		keyAscii = e.keyAscii;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void KeyDown(ref short keyCode, ref short shift)
	{
		__JeweledButton_KeyDownEvent e = new __JeweledButton_KeyDownEvent(keyCode, shift);
		parent.RaiseOnKeyDownEvent(parent, e);
		keyCode = e.keyCode;
		shift = e.shift;
	}

	// event relay defined in interface: JwldButn2b.__JeweledButton
	public virtual void Click()
	{
    // Click has no arguments to relay, so an empty EventArgs is created for each call.
    EventArgs e = new EventArgs();
	parent.RaiseOnClickEvent(parent, e);
	}

}

#endregion

}
