/*
 * xUnit tests for the ActiveX button wrapper and its event plumbing. They check that multicaster
 * events reach the wrapper's handlers and that ref arguments changed by handlers flow back to the
 * caller. They also check that members throw while no control is attached, that the sink helper
 * copes with an unset delegate, and that the event provider ignores removal of an unknown handler.
 */
using System;
using System.Windows.Forms;
using AxJwldButn2b;
using Xunit;

public class AxJeweledButtonTests
{
    [Fact]
    public void MulticasterClickRaisesClickEvent()
    {
        var button = new AxJeweledButton();
        object sender = null;
        button.ClickEvent += (s, e) => sender = s;
        new AxJeweledButtonEventMulticaster(button).Click();
        Assert.Same(button, sender);
    }

    [Fact]
    public void MulticasterHandsValuesToHandlersAndWritesBackTheirChanges()
    {
        var button = new AxJeweledButton();
        var multicaster = new AxJeweledButtonEventMulticaster(button);
        button.KeyPressEvent += (s, e) => { Assert.Equal(65, e.keyAscii); e.keyAscii = 0; };
        button.MouseDownEvent += (s, e) =>
        {
            // The handler sees exactly the values the caller passed.
            Assert.Equal((1, 2, 3f, 4f), (e.button, e.shift, e.x, e.y));
            e.x = 30f;
            e.shift = 0;
        };
        short key = 65, mouseButton = 1, shift = 2;
        float x = 3f, y = 4f;
        multicaster.KeyPress(ref key);
        multicaster.MouseDown(ref mouseButton, ref shift, ref x, ref y);
        // key 0 and shift 0 and x 30 come from the handlers. mouseButton and y were not touched,
        // so they keep their values.
        Assert.Equal((0, 1, 0, 30f, 4f), (key, mouseButton, shift, x, y));
    }

    [Fact]
    public void WithNoControlAttachedPropertiesAndMethodsThrow()
    {
        var button = new AxJeweledButton();
        // The wrapper was never created on a form, so no underlying control exists.
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => button.Caption);
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => button.BorderColor_Outer = System.Drawing.Color.Red);
        Assert.Throws<AxHost.InvalidActiveXStateException>(() => button.CtlRefresh());
    }

    [Fact]
    public void SinkHelperCallsTheDelegateItHolds()
    {
        var sink = new JwldButn2b.__JeweledButton_SinkHelper();
        var clicks = 0;
        // No delegate is set yet, so this call must neither throw nor count.
        sink.Click();
        sink.m_ClickDelegate = () => clicks++;
        sink.m_KeyPressDelegate = (ref short k) => k = 13;
        sink.Click();
        short key = 65;
        sink.KeyPress(ref key);
        // Only the second Click counts, giving 1. The cast lets key compare against the int
        // literal 13.
        Assert.Equal((1, 13), (clicks, (int)key));
    }

    [Fact]
    public void EventProviderRemovingAHandlerThatWasNeverAddedDoesNothing()
    {
        var provider = new JwldButn2b.__JeweledButton_EventProvider(null);
        // The test has no assert, so it passes as long as this call does not throw.
        provider.remove_Click(() => { });
    }
}
