/*
 * Declares the callback signature taking a sender and a __CoolBar_MouseUpEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_MouseUpEventHandler(object sender, __CoolBar_MouseUpEvent e);
