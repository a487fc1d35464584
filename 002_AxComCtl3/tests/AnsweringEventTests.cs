/*
 * Each test builds an event argument, calls a handler delegate directly on it and then asserts on
 * that same object, so the checks pass only because handlers answer by writing the argument's
 * public fields.
 */
using AxComCtl3;
using Xunit;

namespace AxComCtl3.Tests;

/// <summary>
/// The raiser builds the argument from the control's values, calls the handler and reads back
/// what the handler answered.
/// </summary>
public class AnsweringEventTests
{
    [Fact]
    public void DragOverHandlerChoosesTheEffect()
    {
        // Effect becomes 1 only for string data with state 2, so "text" with state 2 turns the
        // starting 7 into 1.
        __CoolBar_OLEDragOverEventHandler handler = (sender, e) => e.effect = e.data is string && e.state == 2 ? 1 : 0;
        var e = new __CoolBar_OLEDragOverEvent("text", 7, 1, 0, 3f, 4f, 2);
        handler(this, e);
        Assert.Equal(1, e.effect);
    }

    [Fact]
    public void GiveFeedbackHandlerTakesOverTheCursor()
    {
        __CoolBar_OLEGiveFeedbackEventHandler handler = (sender, e) =>
        {
            e.effect = 2;
            e.defaultCursors = false;
        };
        var e = new __CoolBar_OLEGiveFeedbackEvent(1, true);
        handler(this, e);
        Assert.Equal(2, e.effect);
        Assert.False(e.defaultCursors);
    }

    [Fact]
    public void SetDataHandlerSuppliesTheDeferredData()
    {
        // Null data and format 1 become "format 1" through string concatenation.
        __CoolBar_OLESetDataEventHandler handler = (sender, e) => e.data = "format " + e.dataFormat;
        var e = new __CoolBar_OLESetDataEvent(null, 1);
        handler(this, e);
        Assert.Equal("format 1", e.data);
    }

    [Fact]
    public void StartDragHandlerOffersDataAndEffects()
    {
        __CoolBar_OLEStartDragEventHandler handler = (sender, e) =>
        {
            e.data = "band 3";
            e.allowedEffects = 3;
        };
        // Starting from null and 0 shows that the asserted values come from the handler.
        var e = new __CoolBar_OLEStartDragEvent(null, 0);
        handler(this, e);
        Assert.Equal("band 3", e.data);
        Assert.Equal(3, e.allowedEffects);
    }
}
