using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using AxStandIns;
using ImageEnXLibrary;
using Xunit;

public class EventProviderTests
{
    /// <summary>
    /// xUnit makes a new instance of the class for each test, so each test starts with a fresh
    /// control and no advised sinks.
    /// </summary>
    private readonly ImageEnXStandIn control = new ImageEnXStandIn();

    private ConnectionPointStandIn ConnectionPoint(Guid eventInterfaceId)
    {
        IConnectionPoint connectionPoint;
        control.FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
        return (ConnectionPointStandIn)connectionPoint;
    }

    [Fact]
    public void ImageEnXHandlerGetsTheControlsValuesAndItsRefChangeGoesBack()
    {
        var provider = new IImageEnXEvents_EventProvider(control);
        var received = new List<object>();
        provider.add_OnMouseDown((button, shift, x, y) => received.AddRange(new object[] { button, shift, x, y }));
        provider.add_OnKeyDown((ref int key, string shift) => key = key + 1);

        ConnectionPoint(ImageEnXStandIn.ImageEnXEventsId).Fire("OnMouseDown", 1, "Ctrl", 10, 20);
        // The array itself is passed as Fire's params array, so the ref value the handler changes
        // is written back into it: 65 becomes 66.
        object[] keyDown = { 65, "" };
        ConnectionPoint(ImageEnXStandIn.ImageEnXEventsId).Fire("OnKeyDown", keyDown);

        Assert.Equal(new object[] { 1, "Ctrl", 10, 20 }, received);
        Assert.Equal(66, keyDown[0]);
    }

    [Fact]
    public void ImageEnXRemoveTakesOutOnlyTheFirstMatchingHandler()
    {
        var provider = new IImageEnXEvents_EventProvider(control);
        var calls = new List<string>();
        IImageEnXEvents_OnProgressEventHandler first = percent => calls.Add("first");
        IImageEnXEvents_OnProgressEventHandler second = percent => calls.Add("second");
        provider.add_OnProgress(first);
        provider.add_OnProgress(second);

        provider.remove_OnProgress(first);
        // Removing a handler that was never added, or one for an event with no handlers, must
        // throw nothing and leave "second" in place.
        provider.remove_OnProgress(percent => calls.Add("never added"));
        provider.remove_OnClick(() => calls.Add("never added"));
        ConnectionPoint(ImageEnXStandIn.ImageEnXEventsId).Fire("OnProgress", 50);

        Assert.Equal(new[] { "second" }, calls);
    }

    [Fact]
    public void ImageEnXDisposeUnadvisesEverySink()
    {
        var provider = new IImageEnXEvents_EventProvider(control);
        int calls = 0;
        provider.add_OnClick(() => calls++);
        provider.add_OnProgress(percent => calls++);

        provider.Dispose();
        // After Dispose no handler may run, so any call here would push calls above zero.
        ConnectionPoint(ImageEnXStandIn.ImageEnXEventsId).Fire("OnClick");
        ConnectionPoint(ImageEnXStandIn.ImageEnXEventsId).Fire("OnProgress", 1);

        Assert.Equal(0, calls);
    }

    [Fact]
    public void ImageEnMultiXHandlerGetsTheControlsValuesAndItsRefChangeGoesBack()
    {
        var provider = new IImageEnMultiXEvents_EventProvider(control);
        var received = new List<object>();
        provider.add_OnDrawProgress((a, b) => received.AddRange(new object[] { a, b }));
        provider.add_OnKeyPress((ref short key) => key = 27);

        ConnectionPoint(ImageEnXStandIn.ImageEnMultiXEventsId).Fire("OnDrawProgress", 3, 7);
        // The value is boxed as a short to match the handler's ref short parameter; the handler
        // changes 13 to 27.
        object[] keyPress = { (short)13 };
        ConnectionPoint(ImageEnXStandIn.ImageEnMultiXEventsId).Fire("OnKeyPress", keyPress);

        Assert.Equal(new object[] { 3, 7 }, received);
        Assert.Equal((short)27, keyPress[0]);
    }

    [Fact]
    public void ImageEnMultiXRemoveTakesOutOnlyTheFirstMatchingHandler()
    {
        var provider = new IImageEnMultiXEvents_EventProvider(control);
        var calls = new List<string>();
        IImageEnMultiXEvents_OnImageSelectEventHandler first = index => calls.Add("first");
        IImageEnMultiXEvents_OnImageSelectEventHandler second = index => calls.Add("second");
        provider.add_OnImageSelect(first);
        provider.add_OnImageSelect(second);

        provider.remove_OnImageSelect(first);
        // Same as for ImageEnX: a delegate that was never added must leave "second" advised.
        provider.remove_OnImageSelect(index => calls.Add("never added"));
        provider.remove_OnClick(() => calls.Add("never added"));
        ConnectionPoint(ImageEnXStandIn.ImageEnMultiXEventsId).Fire("OnImageSelect", 2);

        Assert.Equal(new[] { "second" }, calls);
    }

    [Fact]
    public void ImageEnMultiXDisposeUnadvisesEverySink()
    {
        var provider = new IImageEnMultiXEvents_EventProvider(control);
        int calls = 0;
        provider.add_OnClick(() => calls++);
        provider.add_OnImageSelect(index => calls++);

        provider.Dispose();
        ConnectionPoint(ImageEnXStandIn.ImageEnMultiXEventsId).Fire("OnClick");
        ConnectionPoint(ImageEnXStandIn.ImageEnMultiXEventsId).Fire("OnImageSelect", 1);

        Assert.Equal(0, calls);
    }
}
