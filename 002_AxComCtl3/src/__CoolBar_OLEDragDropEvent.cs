namespace AxComCtl3;

/// <summary>
/// The values of a drop onto the control: the data, the effect, the button, the shift keys and the
/// position.
/// </summary>
public class __CoolBar_OLEDragDropEvent
{
    public object data;
    public int effect;
    public short button;
    public short shift;
    public float x;
    public float y;

    public __CoolBar_OLEDragDropEvent(object data, int effect, short button, short shift, float x, float y)
    {
        this.data = data;
        this.effect = effect;
        this.button = button;
        this.shift = shift;
        this.x = x;
        this.y = y;
    }
}
