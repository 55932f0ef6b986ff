/*
 * Calls AxiPlotXEventMulticaster's callbacks directly and checks that they reach AxiPlotX's
 * handlers with the plot as sender and the arguments in order, and that a handler's cancel is
 * written back through the ref parameter.
 */
using AxiPlotLibrary;
using iPlotLibrary;
using Xunit;

public class MulticasterTests
{
    [Fact]
    public void CallbacksReachAxiPlotXSubscribersAndCancelIsWrittenBack()
    {
        var plot = new AxiPlotX();
        var sink = new AxiPlotXEventMulticaster(plot);
        object sender = null;
        IiPlotXEvents_OnMouseDownDataViewEvent down = null;
        plot.OnMouseDownDataView += (s, e) => { sender = s; down = e; };
        // Only zoom-in clicks are cancelled.
        plot.OnBeforeToolBarButtonClick += (s, e) => e.cancel = e.buttonType == TxiPlotToolBarButtonType.bsZoomIn;

        sink.OnMouseDownDataView(0, 2, 1, 30, 40);
        bool cancel = false;
        sink.OnBeforeToolBarButtonClick(3, TxiPlotToolBarButtonType.bsZoomIn, ref cancel);

        Assert.Same(plot, sender);
        Assert.Equal(new[] { 0, 2, 1, 30, 40 }, new[] { down.index, down.button, down.shift, down.x, down.y });
        Assert.True(cancel);
    }
}
