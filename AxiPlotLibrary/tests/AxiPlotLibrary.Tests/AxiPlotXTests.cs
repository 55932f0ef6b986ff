/*
 * Each test builds a 600 by 400 AxiPlotX through NewPlot and checks one wrapper behaviour: axis
 * scrolling with its event, a round trip of data through a file, or a simulated mouse press.
 */
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using AxiPlotLibrary;
using Xunit;

public class AxiPlotXTests
{
    static AxiPlotX NewPlot()
    {
        var plot = new AxiPlotX();
        plot.Size = new System.Drawing.Size(600, 400);
        return plot;
    }

    [Fact]
    public void ResumedXAxisFollowsDataPastItsEndAndRaisesMinSpanChange()
    {
        var plot = NewPlot();
        plot.XAxis(0).Span = 10;
        plot.ToolBar(0).DoButtonClickResume();
        var changes = new List<IiPlotXEvents_OnXAxisMinSpanChangeEvent>();
        plot.OnXAxisMinSpanChange += (s, e) => changes.Add(e);

        plot.Channel(0).AddXY(5, 20);
        plot.Channel(0).AddXY(25, 30);

        // With Span 10 and the last point at 25, Min becomes 25 - 10 = 15. Only that point, which
        // lies past the axis end, moves the axis, so exactly one event is expected.
        Assert.Equal(15, plot.XAxis(0).Min);
        Assert.Equal(10, plot.XAxis(0).Span);
        Assert.Single(changes);
        Assert.Equal(0, changes[0].index);
        Assert.Equal(15, changes[0].newMin);
    }

    [Fact]
    public void SavedDataLoadsBackIntoTheChannels()
    {
        var plot = NewPlot();
        plot.Channel(0).AddXY(0.1, 25.5);
        plot.Channel(0).AddXY(0.3, 45.5);
        plot.Channel(3).AddXY(0.2, 150);
        string file = Path.GetTempFileName();
        plot.SaveDataToFile(file);
        plot.ClearAllData();

        plot.LoadDataFromFile(file);
        File.Delete(file);

        double y = 0;
        plot.Channel(0).GetYInterpolated(0.2, ref y);
        Assert.Equal(new[] { 2, 0, 0, 1 }, new[] { plot.Channel(0).Count, plot.Channel(1).Count, plot.Channel(2).Count, plot.Channel(3).Count });
        // The points (0.1, 25.5) and (0.3, 45.5) interpolate at 0.2 to 25.5 + 20 / 2 = 35.5,
        // compared to 9 decimal places.
        Assert.Equal(35.5, y, 9);
    }

    [Fact]
    public void RightPressInsideTheDataViewRaisesMouseDownDataViewWithButtonAndPosition()
    {
        var plot = NewPlot();
        int x = plot.DataView(0).PositionPercentToPixelsX(50), y = plot.DataView(0).PositionPercentToPixelsY(50);
        IiPlotXEvents_OnMouseDownDataViewEvent down = null;
        plot.OnMouseDownDataView += (s, e) => down = e;

        // OnMouseDown is protected, so reflection calls it on the plot's first child to stand in
        // for a right click at the data view's centre.
        typeof(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic | BindingFlags.Instance)
            .Invoke(plot.Controls[0], new object[] { new MouseEventArgs(MouseButtons.Right, 1, x, y, 0) });

        Assert.Equal(new[] { 2, x, y }, new[] { (int)down.button, down.x, down.y });
    }
}
