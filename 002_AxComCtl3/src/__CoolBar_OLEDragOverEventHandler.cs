/*
 * Declares the callback signature taking a sender and a __CoolBar_OLEDragOverEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_OLEDragOverEventHandler(object sender, __CoolBar_OLEDragOverEvent e);
