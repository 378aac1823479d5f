/*
 * Tests drive the viewer wrapper with no ActiveX control attached and record each relayed event as
 * a string in a shared list, then compare the list in order. xUnit builds a new class instance per
 * test, so every test gets a fresh viewer and an empty list, and Dispose releases that viewer.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using AxXpdfViewer;
using XpdfViewer;
using Xunit;
using static System.FormattableString;

/// <summary>
/// What runs without the ActiveX control: the wrapper built without a window (Mono's AxHost makes
/// none off Windows), its event relay, and the interop's event sink.
/// </summary>
public class AxXpdfViewerTests : IDisposable
{
    private readonly AxXpdfViewer.AxXpdfViewer viewer = new AxXpdfViewer.AxXpdfViewer();
    private readonly List<string> seen = new List<string>();

    public void Dispose()
    {
        viewer.Dispose();
    }

    /// <summary>
    /// Asserting the sender catches a relay that raises an event with anything other than this
    /// wrapper as sender.
    /// </summary>
    private void Log(object sender, string what)
    {
        Assert.Same(viewer, sender);
        seen.Add(what);
    }

    [Fact]
    public void MulticasterRaisesTheWrappersEventsWithTheControlAsSender()
    {
        // Invariant keeps numbers such as 72.5 formatted with a dot whatever the current culture,
        // so the expected strings match.
        viewer.pageChange += (s, e) => Log(s, "pageChange");
        viewer.midPageChange += (s, e) => Log(s, Invariant($"midPageChange {e.page}"));
        viewer.MouseDown2 += (s, e) => Log(s, Invariant($"MouseDown2 {e.button} {e.shift} {e.page} {e.x} {e.y}"));
        viewer.linkClick += (s, e) => Log(s, Invariant($"linkClick {e.linkType} {e.dest} {e.page}"));
        viewer.regionChangedEvent += (s, e) => Log(s, Invariant($"regionChanged {e.regionHandle}"));

        var multicaster = new AxXpdfViewerEventMulticaster(viewer);
        multicaster.pageChange();
        multicaster.midPageChange(7);
        multicaster.MouseDown2(1, 4, 3, 72.5, 144.25);
        multicaster.linkClick("goto", "chapter2", 12);
        multicaster.regionChanged(42);

        Assert.Equal(new[] { "pageChange", "midPageChange 7", "MouseDown2 1 4 3 72.5 144.25",
            "linkClick goto chapter2 12", "regionChanged 42" }, seen);
    }

    [Fact]
    public void SinkHelperCallsTheDelegateSetForAnEventAndDropsOneLeftNull()
    {
        // Passing true lets Activator use a non-public constructor.
        var sink = (IXpdfViewerEvents_SinkHelper)Activator.CreateInstance(typeof(IXpdfViewerEvents_SinkHelper), true);
        sink.m_errorMsgDelegate = (category, pos, msg) => seen.Add(Invariant($"{category} {pos} {msg}"));

        sink.errorMsg(2, 118, "bad xref");
        // No delegate is set for pageChange or MouseDown2, so these calls must add nothing to the
        // list.
        sink.pageChange();
        sink.MouseDown2(1, 0, 3, 10, 20);

        Assert.Equal(new[] { "2 118 bad xref" }, seen);
    }

    /// <summary>Mono's exception names the member after its invoke kind in ToString.</summary>
    [Fact]
    public void CallBeforeTheControlIsAttachedThrowsNamingMemberAndInvokeKind()
    {
        // Each case checks the invoke kind separately: a method call, a property read and a
        // property write on the same member.
        Assert.Equal("Invoke:loadFile",
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => viewer.loadFile("book.pdf")).ToString());
        Assert.Equal("PropertyGet:currentPage",
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => viewer.currentPage).ToString());
        Assert.Equal("PropertySet:currentPage",
            Assert.Throws<AxHost.InvalidActiveXStateException>(() => viewer.currentPage = 3).ToString());
    }
}
