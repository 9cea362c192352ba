/*
 * Declares one delegate type per mouse and key event of the jeweled button; each receives the host
 * as sender plus a mutable event object from Reference.cs, whose fields the multicaster copies
 * back to the control after handlers run.
 */
using System;
using System.Windows.Forms;
using AxHost = System.Windows.Forms.AxHost;

namespace AxJwldButn2b {
    // __JeweledButton Delegate Declarations
    public delegate void __JeweledButton_KeyDownEventHandler(object sender, __JeweledButton_KeyDownEvent e);
    public delegate void __JeweledButton_KeyPressEventHandler(object sender, __JeweledButton_KeyPressEvent e);
    public delegate void __JeweledButton_KeyUpEventHandler(object sender, __JeweledButton_KeyUpEvent e);
    public delegate void __JeweledButton_MouseDownEventHandler(object sender, __JeweledButton_MouseDownEvent e);
    /// <summary>
    /// MouseIn and MouseOut carry only a shift value, unlike the other mouse events, which also
    /// carry button and coordinates.
    /// </summary>
    public delegate void __JeweledButton_MouseInEventHandler(object sender, __JeweledButton_MouseInEvent e);
    public delegate void __JeweledButton_MouseMoveEventHandler(object sender, __JeweledButton_MouseMoveEvent e);
    public delegate void __JeweledButton_MouseOutEventHandler(object sender, __JeweledButton_MouseOutEvent e);
    public delegate void __JeweledButton_MouseUpEventHandler(object sender, __JeweledButton_MouseUpEvent e);
}
