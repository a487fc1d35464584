/*
 * Declares the callback signature taking a sender and a __CoolBar_OLECompleteDragEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_OLECompleteDragEventHandler(object sender, __CoolBar_OLECompleteDragEvent e);
