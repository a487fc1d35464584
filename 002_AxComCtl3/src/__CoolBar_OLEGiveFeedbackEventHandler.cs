/*
 * Declares the callback signature taking a sender and a __CoolBar_OLEGiveFeedbackEvent argument.
 */
namespace AxComCtl3;

public delegate void __CoolBar_OLEGiveFeedbackEventHandler(object sender, __CoolBar_OLEGiveFeedbackEvent e);
