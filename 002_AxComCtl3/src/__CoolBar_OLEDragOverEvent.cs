namespace AxComCtl3;

/// <summary>
/// The values of a drag passing over the control; a handler sets effect to the effect it allows.
/// </summary>
public class __CoolBar_OLEDragOverEvent
{
    public object data;
    public int effect;
    public short button;
    public short shift;
    public float x;
    public float y;
    public short state;

    public __CoolBar_OLEDragOverEvent(object data, int effect, short button, short shift, float x, float y, short state)
    {
        this.data = data;
        this.effect = effect;
        this.button = button;
        this.shift = shift;
        this.x = x;
        this.y = y;
        this.state = state;
    }
}
