/*
 * Checks AxPowerButton on a real form: a click reaching ClickEvent, a handler's key code going
 * back through the connection point, a colour round trip, and which members work before the window
 * handle exists. xUnit builds a new instance for each test, so each gets a fresh form and button,
 * disposed afterwards. The assembly attribute runs the tests one at a time.
 */
using System;
using System.Drawing;
using System.Runtime.InteropServices.ComTypes;
using System.Windows.Forms;
using AxPOWERBUTTONLib;
using AxStandIns;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

public sealed class AxPowerButtonTests : IDisposable
{
    private readonly Form form = new Form();
    private readonly AxPowerButton button = new AxPowerButton();

    public AxPowerButtonTests()
    {
        form.Controls.Add(button);
    }

    public void Dispose()
    {
        form.Dispose();
    }

    [Fact]
    public void ShownButtonPaintsAndItsClickReachesClickEvent()
    {
        form.Show();
        form.Refresh();
        int clicks = 0;
        button.ClickEvent += (sender, e) => clicks++;

        button.PerformClick();

        Assert.Equal(1, clicks);
    }

    [Fact]
    public void KeyCodeChangedByAHandlerGoesBackToTheControl()
    {
        form.Show();
        button.KeyDownEvent += (sender, e) => e.keyCode = 0;
        Guid eventsId = PowerButtonStandIn.PowerButtonEventsId;
        IConnectionPoint connectionPoint;
        ((PowerButtonStandIn)button.Controls[0]).FindConnectionPoint(ref eventsId, out connectionPoint);
        // 65 and 1 are the key code and shift. After Fire, args[0] shows the key code the control
        // got back, which the handler set to 0.
        object[] args = { (short)65, (short)1 };

        ((ConnectionPointStandIn)connectionPoint).Fire("KeyDown", args);

        Assert.Equal((short)0, args[0]);
    }

    [Fact]
    public void ColourSetThroughTheWrapperComesBackEqual()
    {
        form.Show();

        button.FontColor = Color.FromArgb(10, 20, 30);

        Assert.Equal(Color.FromArgb(10, 20, 30), button.FontColor);
    }

    [Fact]
    public void BackColorSetBeforeTheWindowExistsReachesTheControl()
    {
        button.BackColor = Color.FromArgb(10, 20, 30);

        form.Show();

        Assert.Equal(Color.FromArgb(10, 20, 30), button.BackColor);
    }

    [Fact]
    public void BeforeTheWindowExistsOnlyBackColorAndEnabledWork()
    {
        // Without Show no window handle exists yet, so members that need the control throw.
        Assert.Throws<ActiveXHost.InvalidActiveXStateException>(() => button.Caption);
        Assert.Throws<ActiveXHost.InvalidActiveXStateException>(() => button.PerformClick());

        button.BackColor = Color.Red;
        button.Enabled = false;

        Assert.Equal(Color.Red, button.BackColor);
        Assert.False(button.Enabled);
    }
}
