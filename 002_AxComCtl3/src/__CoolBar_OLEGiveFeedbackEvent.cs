namespace AxComCtl3;

/// <summary>
/// The feedback of a drag this control started; a handler may adjust the effect and turn
/// defaultCursors off to show its own.
/// </summary>
public class __CoolBar_OLEGiveFeedbackEvent
{
    public int effect;
    public bool defaultCursors;

    public __CoolBar_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
    {
        this.effect = effect;
        this.defaultCursors = defaultCursors;
    }
}
