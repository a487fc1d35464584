/*
 * Declares the callback signature taking a sender and a __CoolBar_OLESetDataEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_OLESetDataEventHandler(object sender, __CoolBar_OLESetDataEvent e);
