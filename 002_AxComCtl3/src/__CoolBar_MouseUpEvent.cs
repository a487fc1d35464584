namespace AxComCtl3;

/// <summary>
/// The values of a mouse button release: the button, the shift keys and the pointer position.
/// </summary>
public class __CoolBar_MouseUpEvent
{
    public short button;
    public short shift;
    public float x;
    public float y;

    public __CoolBar_MouseUpEvent(short button, short shift, float x, float y)
    {
        this.button = button;
        this.shift = shift;
        this.x = x;
        this.y = y;
    }
}
