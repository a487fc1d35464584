namespace AxComCtl3;

/// <summary>
/// The outcome of an OLE drag started from this control: the effect the drop target chose.
/// </summary>
public class __CoolBar_OLECompleteDragEvent
{
    public int effect;

    public __CoolBar_OLECompleteDragEvent(int effect)
    {
        this.effect = effect;
    }
}
