namespace AxComCtl3;

/// <summary>
/// The start of an OLE drag from the control; a handler sets the data offered and the effects it
/// allows.
/// </summary>
public class __CoolBar_OLEStartDragEvent
{
    public object data;
    public int allowedEffects;

    public __CoolBar_OLEStartDragEvent(object data, int allowedEffects)
    {
        this.data = data;
        this.allowedEffects = allowedEffects;
    }
}
