namespace AxComCtl3;

/// <summary>
/// A drop target's request for data the source deferred; a handler supplies it in data for the
/// format dataFormat.
/// </summary>
public class __CoolBar_OLESetDataEvent
{
    public object data;
    public short dataFormat;

    public __CoolBar_OLESetDataEvent(object data, short dataFormat)
    {
        this.data = data;
        this.dataFormat = dataFormat;
    }
}
