using System;
using AxComCtl3;

// A drag passes over the CoolBar: the control raises OLEDragOver, a handler reads the event's
// values and answers through its argument, and the control reads the answer back.
__CoolBar_OLEDragOverEventHandler dragOver = (sender, e) =>
{
    Console.WriteLine($"Drag over ({e.x}, {e.y}) with \"{e.data}\", button {e.button}, shift {e.shift}, state {e.state}");
    // Text may be copied (effect 1); anything else is refused (effect 0).
    e.effect = e.data is string ? 1 : 0;
};

var over = new __CoolBar_OLEDragOverEvent("some text", 0, 1, 0, 10.5f, 4f, 0);
dragOver(null, over);
Console.WriteLine($"The handler allows effect {over.effect}.");
