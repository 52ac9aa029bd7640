/*
 * Checks that an event fired through AxViewProEventMulticaster reaches AxViewPro's handler, with
 * the viewer as sender and the flag and coordinates unchanged.
 */
using AxVIEWPR32Lib;
using Xunit;

public class EventPathTests
{
    [Fact]
    public void EventRaisedThroughTheMulticasterReachesTheHandlerWithItsArguments()
    {
        // EndInit is never called, so AxHost creates no control here.
        var viewer = new AxViewPro();
        _DViewProEvents_DragAndDropMouseUpEvent received = null;
        object sender = null;
        viewer.DragAndDropMouseUp += (s, e) => { sender = s; received = e; };

        new AxViewProEventMulticaster(viewer).DragAndDropMouseUp(1, 1440, 2880);

        Assert.Same(viewer, sender);
        Assert.Equal(1, received.flag);
        Assert.Equal(1440, received.x);
        Assert.Equal(2880, received.y);
    }
}
