/*
 * Declares the callback signature taking a sender and a __CoolBar_OLEStartDragEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_OLEStartDragEventHandler(object sender, __CoolBar_OLEStartDragEvent e);
