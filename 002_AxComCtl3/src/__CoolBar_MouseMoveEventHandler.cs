/*
 * Declares the callback signature taking a sender and a __CoolBar_MouseMoveEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_MouseMoveEventHandler(object sender, __CoolBar_MouseMoveEvent e);
