/*
 * Declares the callback signature taking a sender and a __CoolBar_OLEDragDropEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_OLEDragDropEventHandler(object sender, __CoolBar_OLEDragDropEvent e);
