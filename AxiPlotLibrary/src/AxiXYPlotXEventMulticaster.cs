/*
 * Turns each IiXYPlotXEvents callback into a raise on one AxiXYPlotX. Every callback packs its
 * arguments into a new event object, or a fresh System.EventArgs when it has none, and calls the
 * matching RaiseOnOn… method on the stored parent, which is also passed as the sender. The parent
 * reference, set once in the constructor, is the only state shared across calls. Callbacks with
 * ref parameters read them back from the event object only after the raise returns, so the caller
 * gets whatever handlers left there. Every callback is virtual, so a subclass can run code before,
 * after or instead of the raise.
 */
namespace AxiPlotLibrary
{
    /// <summary>
    /// The sink AxiXYPlotX.CreateSink hands to the XY plot: it re-raises each IiXYPlotXEvents
    /// callback on the owning AxiXYPlotX, as AxiPlotXEventMulticaster does for AxiPlotX, and
    /// copies by-reference arguments back from the event object after the raise.
    /// </summary>
    public class AxiXYPlotXEventMulticaster 
        : iPlotLibrary.IiXYPlotXEvents
    {
        /// <summary>
        /// The plot that every callback raises on and passes as sender. Only the constructor
        /// assigns it and nothing here reassigns it, so one instance forwards to a single plot for
        /// its whole life.
        /// </summary>
        AxiXYPlotX parent;

        /// <summary>
        /// The parent is stored without a check. It must be non-null before any callback arrives,
        /// because each callback dereferences it at the raise and a null would throw
        /// NullReferenceException there.
        /// </summary>
        public AxiXYPlotXEventMulticaster( AxiXYPlotX parent )
        {
            this.parent = parent;
        }

        /// <summary>
        /// The cancel flag goes both ways: its incoming value is passed to the event object's
        /// constructor, and after the raise the caller's cancel is overwritten with e.cancel. For
        /// example, the caller passes cancel = false, a handler sets e.cancel = true, and the
        /// caller sees true on return.
        /// </summary>
        public virtual void OnBeforeToolBarButtonClick(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType, ref bool cancel)
        {
            IiXYPlotXEvents_OnBeforeToolBarButtonClickEvent e = 
                new IiXYPlotXEvents_OnBeforeToolBarButtonClickEvent(index, buttonType, cancel);
            parent.RaiseOnOnBeforeToolBarButtonClick(parent, e);
            // This must stay after the raise. Moved above it, the caller would get back the value
            // from before any handler ran. If an exception escapes the raise, this line is skipped
            // and cancel keeps the value it came in with.
            cancel = e.cancel;
        }

        /// <summary>
        /// index, oldMin, oldSpan, newMin and newSpan are forwarded in the order received. Nothing
        /// is copied back, so this path only reports the change to handlers and returns no result
        /// to the caller.
        /// </summary>
        public virtual void OnYAxisMinSpanChangeFinished(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEvent e = 
                new IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnYAxisMinSpanChangeFinished(parent, e);
        }

        /// <summary>
        /// Same shape as the Y-axis version: five values forwarded one-way through their own event
        /// type and raise method.
        /// </summary>
        public virtual void OnXAxisMinSpanChangeFinished(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEvent e = 
                new IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnXAxisMinSpanChangeFinished(parent, e);
        }

        /// <summary>
        /// This callback carries no data, so a newly created System.EventArgs goes with the sender.
        /// Handlers learn only that the call happened.
        /// </summary>
        public virtual void OnAfterPaint()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterPaint(parent, e);
        }

        /// <summary>
        /// index, shift, x and y go to the event object in parameter order. Like every OnMouseMove…
        /// callback here it has no ref parameter, so the raise is one-way.
        /// </summary>
        public virtual void OnMouseMoveAnnotation(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveAnnotationEvent e = 
                new IiXYPlotXEvents_OnMouseMoveAnnotationEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveAnnotation(parent, e);
        }

        /// <summary>
        /// Same four values as the other OnMouseMove… callbacks, sent through the data-cursor event
        /// type; nothing returns to the caller.
        /// </summary>
        public virtual void OnMouseMoveDataCursor(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveDataCursorEvent e = 
                new IiXYPlotXEvents_OnMouseMoveDataCursorEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards index, shift, x and y one-way through the limit event type and raise method.
        /// </summary>
        public virtual void OnMouseMoveLimit(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveLimitEvent e = 
                new IiXYPlotXEvents_OnMouseMoveLimitEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveLimit(parent, e);
        }

        /// <summary>
        /// Forwards index, shift, x and y one-way through the channel event type and raise method.
        /// </summary>
        public virtual void OnMouseMoveChannel(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveChannelEvent e = 
                new IiXYPlotXEvents_OnMouseMoveChannelEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveChannel(parent, e);
        }

        /// <summary>
        /// Forwards index, shift, x and y one-way through the legend event type and raise method.
        /// </summary>
        public virtual void OnMouseMoveLegend(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveLegendEvent e = 
                new IiXYPlotXEvents_OnMouseMoveLegendEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveLegend(parent, e);
        }

        /// <summary>
        /// Forwards index, shift, x and y one-way through the data-view event type and raise
        /// method.
        /// </summary>
        public virtual void OnMouseMoveDataView(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveDataViewEvent e = 
                new IiXYPlotXEvents_OnMouseMoveDataViewEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveDataView(parent, e);
        }

        /// <summary>
        /// Forwards index, shift, x and y one-way through the Y-axis event type and raise method.
        /// </summary>
        public virtual void OnMouseMoveYAxis(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveYAxisEvent e = 
                new IiXYPlotXEvents_OnMouseMoveYAxisEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveYAxis(parent, e);
        }

        /// <summary>
        /// Forwards index, shift, x and y one-way through the X-axis event type and raise method.
        /// </summary>
        public virtual void OnMouseMoveXAxis(int index, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveXAxisEvent e = 
                new IiXYPlotXEvents_OnMouseMoveXAxisEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveXAxis(parent, e);
        }

        /// <summary>
        /// OnMouseUp… callbacks add a button argument between index and shift. All five values
        /// reach the event object in that order and nothing is copied back.
        /// </summary>
        public virtual void OnMouseUpAnnotation(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpAnnotationEvent e = 
                new IiXYPlotXEvents_OnMouseUpAnnotationEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpAnnotation(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the data-cursor mouse-up.
        /// </summary>
        public virtual void OnMouseUpDataCursor(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpDataCursorEvent e = 
                new IiXYPlotXEvents_OnMouseUpDataCursorEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the limit mouse-up.
        /// </summary>
        public virtual void OnMouseUpLimit(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpLimitEvent e = 
                new IiXYPlotXEvents_OnMouseUpLimitEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpLimit(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the channel mouse-up.
        /// </summary>
        public virtual void OnMouseUpChannel(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpChannelEvent e = 
                new IiXYPlotXEvents_OnMouseUpChannelEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpChannel(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the legend mouse-up.
        /// </summary>
        public virtual void OnMouseUpLegend(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpLegendEvent e = 
                new IiXYPlotXEvents_OnMouseUpLegendEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpLegend(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the data-view mouse-up.
        /// </summary>
        public virtual void OnMouseUpDataView(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpDataViewEvent e = 
                new IiXYPlotXEvents_OnMouseUpDataViewEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpDataView(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the Y-axis mouse-up.
        /// </summary>
        public virtual void OnMouseUpYAxis(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpYAxisEvent e = 
                new IiXYPlotXEvents_OnMouseUpYAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpYAxis(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the X-axis mouse-up.
        /// </summary>
        public virtual void OnMouseUpXAxis(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpXAxisEvent e = 
                new IiXYPlotXEvents_OnMouseUpXAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpXAxis(parent, e);
        }

        /// <summary>
        /// OnMouseDown… callbacks use the same five-argument layout as the mouse-up ones. Each uses
        /// its own event type and raise method, and none copies anything back.
        /// </summary>
        public virtual void OnMouseDownAnnotation(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownAnnotationEvent e = 
                new IiXYPlotXEvents_OnMouseDownAnnotationEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownAnnotation(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the data-cursor mouse-down.
        /// </summary>
        public virtual void OnMouseDownDataCursor(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownDataCursorEvent e = 
                new IiXYPlotXEvents_OnMouseDownDataCursorEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the limit mouse-down.
        /// </summary>
        public virtual void OnMouseDownLimit(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownLimitEvent e = 
                new IiXYPlotXEvents_OnMouseDownLimitEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownLimit(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the channel mouse-down.
        /// </summary>
        public virtual void OnMouseDownChannel(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownChannelEvent e = 
                new IiXYPlotXEvents_OnMouseDownChannelEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownChannel(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the legend mouse-down.
        /// </summary>
        public virtual void OnMouseDownLegend(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownLegendEvent e = 
                new IiXYPlotXEvents_OnMouseDownLegendEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownLegend(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the data-view mouse-down.
        /// </summary>
        public virtual void OnMouseDownDataView(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownDataViewEvent e = 
                new IiXYPlotXEvents_OnMouseDownDataViewEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownDataView(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the Y-axis mouse-down.
        /// </summary>
        public virtual void OnMouseDownYAxis(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownYAxisEvent e = 
                new IiXYPlotXEvents_OnMouseDownYAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownYAxis(parent, e);
        }

        /// <summary>
        /// Forwards index, button, shift, x and y one-way for the X-axis mouse-down.
        /// </summary>
        public virtual void OnMouseDownXAxis(int index, short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownXAxisEvent e = 
                new IiXYPlotXEvents_OnMouseDownXAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownXAxis(parent, e);
        }

        /// <summary>
        /// Unlike OnBeforeToolBarButtonClick, this callback has no cancel parameter. Handlers can
        /// observe the click, but nothing they set on e reaches the caller.
        /// </summary>
        public virtual void OnToolBarButtonClick(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType)
        {
            IiXYPlotXEvents_OnToolBarButtonClickEvent e = 
                new IiXYPlotXEvents_OnToolBarButtonClickEvent(index, buttonType);
            parent.RaiseOnOnToolBarButtonClick(parent, e);
        }

        /// <summary>
        /// A handler changes the hint by assigning e.aText. After the raise the caller's aText
        /// receives whatever e.aText holds, including null if a handler stored null.
        /// </summary>
        public virtual void OnToolBarCustomizeHint(int index, ref string aText)
        {
            IiXYPlotXEvents_OnToolBarCustomizeHintEvent e = 
                new IiXYPlotXEvents_OnToolBarCustomizeHintEvent(index, aText);
            parent.RaiseOnOnToolBarCustomizeHint(parent, e);
            // Placed after the raise so the returned string includes handler edits. If an
            // exception escapes the raise, aText stays as passed in.
            aText = e.aText;
        }

        /// <summary>
        /// Same two-way pattern as OnToolBarCustomizeHint: aText goes into the event object and
        /// e.aText is copied back once the raise returns.
        /// </summary>
        public virtual void OnYAxisCustomizeHint(int index, ref string aText)
        {
            IiXYPlotXEvents_OnYAxisCustomizeHintEvent e = 
                new IiXYPlotXEvents_OnYAxisCustomizeHintEvent(index, aText);
            parent.RaiseOnOnYAxisCustomizeHint(parent, e);
            // Copy-back of the possibly replaced hint; it must follow the raise to see handler
            // changes.
            aText = e.aText;
        }

        /// <summary>
        /// Same two-way hint pattern, routed through the X-axis event type and raise method.
        /// </summary>
        public virtual void OnXAxisCustomizeHint(int index, ref string aText)
        {
            IiXYPlotXEvents_OnXAxisCustomizeHintEvent e = 
                new IiXYPlotXEvents_OnXAxisCustomizeHintEvent(index, aText);
            parent.RaiseOnOnXAxisCustomizeHint(parent, e);
            // Copy-back of the possibly replaced hint; it must follow the raise to see handler
            // changes.
            aText = e.aText;
        }

        /// <summary>
        /// Only the index is forwarded. With no ref parameter, handlers have no way to change or
        /// stop the update through this callback.
        /// </summary>
        public virtual void OnBeforeDataCursorUpdate(int index)
        {
            IiXYPlotXEvents_OnBeforeDataCursorUpdateEvent e = 
                new IiXYPlotXEvents_OnBeforeDataCursorUpdateEvent(index);
            parent.RaiseOnOnBeforeDataCursorUpdate(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed; this raise is one-way.
        /// </summary>
        public virtual void OnAfterCloseEditor()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterCloseEditor(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed; this raise is one-way.
        /// </summary>
        public virtual void OnAfterOpenEditor()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterOpenEditor(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed; this raise is one-way.
        /// </summary>
        public virtual void OnAfterSaveData()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterSaveData(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed; this raise is one-way.
        /// </summary>
        public virtual void OnAfterLoadData()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterLoadData(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed; this raise is one-way.
        /// </summary>
        public virtual void OnAfterSaveProperties()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterSaveProperties(parent, e);
        }

        /// <summary>
        /// Takes the same five values as OnYAxisMinSpanChangeFinished but goes through a separate
        /// event type and raise method. Changing one of the pair does not change the other.
        /// </summary>
        public virtual void OnYAxisMinSpanChange(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiXYPlotXEvents_OnYAxisMinSpanChangeEvent e = 
                new IiXYPlotXEvents_OnYAxisMinSpanChangeEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnYAxisMinSpanChange(parent, e);
        }

        /// <summary>
        /// X-axis counterpart of OnYAxisMinSpanChange, forwarding the five values one-way.
        /// </summary>
        public virtual void OnXAxisMinSpanChange(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiXYPlotXEvents_OnXAxisMinSpanChangeEvent e = 
                new IiXYPlotXEvents_OnXAxisMinSpanChangeEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnXAxisMinSpanChange(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; nothing is copied back.
        /// </summary>
        public virtual void OnDblClickAnnotation(int index)
        {
            IiXYPlotXEvents_OnDblClickAnnotationEvent e = 
                new IiXYPlotXEvents_OnDblClickAnnotationEvent(index);
            parent.RaiseOnOnDblClickAnnotation(parent, e);
        }

        /// <summary>
        /// Carries two ints, channelIndex then dataIndex, in that order. Because both are int,
        /// swapping them at the constructor call would still compile but would report the wrong
        /// point.
        /// </summary>
        public virtual void OnDblClickDataPoint(int channelIndex, int dataIndex)
        {
            IiXYPlotXEvents_OnDblClickDataPointEvent e = 
                new IiXYPlotXEvents_OnDblClickDataPointEvent(channelIndex, dataIndex);
            parent.RaiseOnOnDblClickDataPoint(parent, e);
        }

        /// <summary>
        /// Forwards the index alone through the data-cursor double-click event.
        /// </summary>
        public virtual void OnDblClickDataCursor(int index)
        {
            IiXYPlotXEvents_OnDblClickDataCursorEvent e = 
                new IiXYPlotXEvents_OnDblClickDataCursorEvent(index);
            parent.RaiseOnOnDblClickDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards the index alone through the limit double-click event.
        /// </summary>
        public virtual void OnDblClickLimit(int index)
        {
            IiXYPlotXEvents_OnDblClickLimitEvent e = 
                new IiXYPlotXEvents_OnDblClickLimitEvent(index);
            parent.RaiseOnOnDblClickLimit(parent, e);
        }

        /// <summary>
        /// Forwards the index alone through the channel double-click event.
        /// </summary>
        public virtual void OnDblClickChannel(int index)
        {
            IiXYPlotXEvents_OnDblClickChannelEvent e = 
                new IiXYPlotXEvents_OnDblClickChannelEvent(index);
            parent.RaiseOnOnDblClickChannel(parent, e);
        }

        /// <summary>
        /// Forwards the index alone through the legend double-click event.
        /// </summary>
        public virtual void OnDblClickLegend(int index)
        {
            IiXYPlotXEvents_OnDblClickLegendEvent e = 
                new IiXYPlotXEvents_OnDblClickLegendEvent(index);
            parent.RaiseOnOnDblClickLegend(parent, e);
        }

        /// <summary>
        /// Forwards the index alone through the data-view double-click event.
        /// </summary>
        public virtual void OnDblClickDataView(int index)
        {
            IiXYPlotXEvents_OnDblClickDataViewEvent e = 
                new IiXYPlotXEvents_OnDblClickDataViewEvent(index);
            parent.RaiseOnOnDblClickDataView(parent, e);
        }

        /// <summary>
        /// Forwards the index alone through the Y-axis double-click event.
        /// </summary>
        public virtual void OnDblClickYAxis(int index)
        {
            IiXYPlotXEvents_OnDblClickYAxisEvent e = 
                new IiXYPlotXEvents_OnDblClickYAxisEvent(index);
            parent.RaiseOnOnDblClickYAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index alone through the X-axis double-click event.
        /// </summary>
        public virtual void OnDblClickXAxis(int index)
        {
            IiXYPlotXEvents_OnDblClickXAxisEvent e = 
                new IiXYPlotXEvents_OnDblClickXAxisEvent(index);
            parent.RaiseOnOnDblClickXAxis(parent, e);
        }

        /// <summary>
        /// Single-click counterpart of OnDblClickDataCursor: index only, one-way.
        /// </summary>
        public virtual void OnClickDataCursor(int index)
        {
            IiXYPlotXEvents_OnClickDataCursorEvent e = 
                new IiXYPlotXEvents_OnClickDataCursorEvent(index);
            parent.RaiseOnOnClickDataCursor(parent, e);
        }

        /// <summary>
        /// Single-click counterpart for limits: index only, one-way.
        /// </summary>
        public virtual void OnClickLimit(int index)
        {
            IiXYPlotXEvents_OnClickLimitEvent e = 
                new IiXYPlotXEvents_OnClickLimitEvent(index);
            parent.RaiseOnOnClickLimit(parent, e);
        }

        /// <summary>
        /// Single-click counterpart for channels: index only, one-way.
        /// </summary>
        public virtual void OnClickChannel(int index)
        {
            IiXYPlotXEvents_OnClickChannelEvent e = 
                new IiXYPlotXEvents_OnClickChannelEvent(index);
            parent.RaiseOnOnClickChannel(parent, e);
        }

        /// <summary>
        /// Single-click counterpart for legends: index only, one-way.
        /// </summary>
        public virtual void OnClickLegend(int index)
        {
            IiXYPlotXEvents_OnClickLegendEvent e = 
                new IiXYPlotXEvents_OnClickLegendEvent(index);
            parent.RaiseOnOnClickLegend(parent, e);
        }

        /// <summary>
        /// Single-click counterpart for data views: index only, one-way.
        /// </summary>
        public virtual void OnClickDataView(int index)
        {
            IiXYPlotXEvents_OnClickDataViewEvent e = 
                new IiXYPlotXEvents_OnClickDataViewEvent(index);
            parent.RaiseOnOnClickDataView(parent, e);
        }

        /// <summary>
        /// Single-click counterpart for the Y axis: index only, one-way.
        /// </summary>
        public virtual void OnClickYAxis(int index)
        {
            IiXYPlotXEvents_OnClickYAxisEvent e = 
                new IiXYPlotXEvents_OnClickYAxisEvent(index);
            parent.RaiseOnOnClickYAxis(parent, e);
        }

        /// <summary>
        /// Single-click counterpart for the X axis: index only, one-way.
        /// </summary>
        public virtual void OnClickXAxis(int index)
        {
            IiXYPlotXEvents_OnClickXAxisEvent e = 
                new IiXYPlotXEvents_OnClickXAxisEvent(index);
            parent.RaiseOnOnClickXAxis(parent, e);
        }

        /// <summary>
        /// Two-way like the other hint callbacks: aText goes in and e.aText comes back after the
        /// raise.
        /// </summary>
        public virtual void OnDataCursorCustomizeHint(int index, ref string aText)
        {
            IiXYPlotXEvents_OnDataCursorCustomizeHintEvent e = 
                new IiXYPlotXEvents_OnDataCursorCustomizeHintEvent(index, aText);
            parent.RaiseOnOnDataCursorCustomizeHint(parent, e);
            // Must follow the raise, or the caller would not see a hint replaced by a handler.
            aText = e.aText;
        }

        /// <summary>
        /// Only cancel is a ref parameter, so only cancel is copied back. screenX and screenY go to
        /// the event object one-way, and nothing a handler does to e can move them for the caller.
        /// </summary>
        public virtual void OnPopupMenuLimit(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuLimitEvent e = 
                new IiXYPlotXEvents_OnPopupMenuLimitEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuLimit(parent, e);
            // Copy-back after the raise; a handler that sets e.cancel = true returns true to the
            // caller.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same pattern as OnPopupMenuLimit: cancel is two-way and the screen position is one-way.
        /// </summary>
        public virtual void OnPopupMenuAnnotation(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuAnnotationEvent e = 
                new IiXYPlotXEvents_OnPopupMenuAnnotationEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuAnnotation(parent, e);
            // Copy-back of cancel; it must stay after the raise.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same pattern as OnPopupMenuLimit: cancel is two-way and the screen position is one-way.
        /// </summary>
        public virtual void OnPopupMenuLegend(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuLegendEvent e = 
                new IiXYPlotXEvents_OnPopupMenuLegendEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuLegend(parent, e);
            // Copy-back of cancel; it must stay after the raise.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same pattern as OnPopupMenuLimit: cancel is two-way and the screen position is one-way.
        /// </summary>
        public virtual void OnPopupMenuDataView(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuDataViewEvent e = 
                new IiXYPlotXEvents_OnPopupMenuDataViewEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuDataView(parent, e);
            // Copy-back of cancel; it must stay after the raise.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same pattern as OnPopupMenuLimit: cancel is two-way and the screen position is one-way.
        /// </summary>
        public virtual void OnPopupMenuDataCursor(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuDataCursorEvent e = 
                new IiXYPlotXEvents_OnPopupMenuDataCursorEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuDataCursor(parent, e);
            // Copy-back of cancel; it must stay after the raise.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same pattern as OnPopupMenuLimit: cancel is two-way and the screen position is one-way.
        /// </summary>
        public virtual void OnPopupMenuYAxis(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuYAxisEvent e = 
                new IiXYPlotXEvents_OnPopupMenuYAxisEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuYAxis(parent, e);
            // Copy-back of cancel; it must stay after the raise.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same pattern as OnPopupMenuLimit: cancel is two-way and the screen position is one-way.
        /// </summary>
        public virtual void OnPopupMenuXAxis(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuXAxisEvent e = 
                new IiXYPlotXEvents_OnPopupMenuXAxisEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuXAxis(parent, e);
            // Copy-back of cancel; it must stay after the raise.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same pattern as OnPopupMenuLimit: cancel is two-way and the screen position is one-way.
        /// </summary>
        public virtual void OnPopupMenuChannel(int index, ref bool cancel, int screenX, int screenY)
        {
            IiXYPlotXEvents_OnPopupMenuChannelEvent e = 
                new IiXYPlotXEvents_OnPopupMenuChannelEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuChannel(parent, e);
            // Copy-back of cancel; it must stay after the raise.
            cancel = e.cancel;
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnLostFocusAnnotation(int index)
        {
            IiXYPlotXEvents_OnLostFocusAnnotationEvent e = 
                new IiXYPlotXEvents_OnLostFocusAnnotationEvent(index);
            parent.RaiseOnOnLostFocusAnnotation(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnGotFocusAnnotation(int index)
        {
            IiXYPlotXEvents_OnGotFocusAnnotationEvent e = 
                new IiXYPlotXEvents_OnGotFocusAnnotationEvent(index);
            parent.RaiseOnOnGotFocusAnnotation(parent, e);
        }

        /// <summary>
        /// Index only. It uses a separate event type from OnAnnotationCoordinatesChange, so the two
        /// raises stay distinct.
        /// </summary>
        public virtual void OnAnnotationCoordinatesChangeFinished(int index)
        {
            IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent e = 
                new IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent(index);
            parent.RaiseOnOnAnnotationCoordinatesChangeFinished(parent, e);
        }

        /// <summary>
        /// key is ref and shift is not. After the raise the caller's key becomes e.key, so a
        /// handler that assigns a different value to e.key replaces the key the caller sees, while
        /// shift goes one-way.
        /// </summary>
        public virtual void OnKeyUp(ref short key, short shift)
        {
            IiXYPlotXEvents_OnKeyUpEvent e = 
                new IiXYPlotXEvents_OnKeyUpEvent(key, shift);
            parent.RaiseOnOnKeyUp(parent, e);
            // Copy-back of key; placed after the raise so handler changes are returned.
            key = e.key;
        }

        /// <summary>
        /// Same key/shift split as OnKeyUp, through the key-down event type and raise method.
        /// </summary>
        public virtual void OnKeyDown(ref short key, short shift)
        {
            IiXYPlotXEvents_OnKeyDownEvent e = 
                new IiXYPlotXEvents_OnKeyDownEvent(key, shift);
            parent.RaiseOnOnKeyDown(parent, e);
            // Copy-back of key after the raise.
            key = e.key;
        }

        /// <summary>
        /// Takes only key, with no shift argument, and key is still copied back after the raise.
        /// </summary>
        public virtual void OnKeyPress(ref short key)
        {
            IiXYPlotXEvents_OnKeyPressEvent e = 
                new IiXYPlotXEvents_OnKeyPressEvent(key);
            parent.RaiseOnOnKeyPress(parent, e);
            // Copy-back of key after the raise.
            key = e.key;
        }

        /// <summary>
        /// Index only, one-way. It is raised through its own event type, separate from
        /// OnAnnotationCoordinatesChangeFinished.
        /// </summary>
        public virtual void OnAnnotationCoordinatesChange(int index)
        {
            IiXYPlotXEvents_OnAnnotationCoordinatesChangeEvent e = 
                new IiXYPlotXEvents_OnAnnotationCoordinatesChangeEvent(index);
            parent.RaiseOnOnAnnotationCoordinatesChange(parent, e);
        }

        /// <summary>
        /// All five parameters are ref and all travel both ways, so handlers can move any box edge,
        /// set cancel, or both. Example: the caller passes left 10, top 20, right 110, bottom 80
        /// and cancel false; a handler sets e.right = 90 and e.cancel = true; the caller gets right
        /// 90 and cancel true, and the other three edges take whatever e holds.
        /// </summary>
        public virtual void OnBeforeZoomBox(ref int left, ref int top, ref int right, ref int bottom, ref bool cancel)
        {
            IiXYPlotXEvents_OnBeforeZoomBoxEvent e = 
                new IiXYPlotXEvents_OnBeforeZoomBoxEvent(left, top, right, bottom, cancel);
            parent.RaiseOnOnBeforeZoomBox(parent, e);
            // These five assignments each write a different parameter, so their order among
            // themselves does not matter. All of them must come after the raise.
            left = e.left;
            top = e.top;
            right = e.right;
            bottom = e.bottom;
            cancel = e.cancel;
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed one-way.
        /// </summary>
        public virtual void OnAfterLoadProperties()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterLoadProperties(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed one-way.
        /// </summary>
        public virtual void OnBeforeLoadProperties()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnBeforeLoadProperties(parent, e);
        }

        /// <summary>
        /// index, oldValue and newValue are forwarded one-way. It has the same shape as
        /// OnLimitLine1PositionChange and differs only in event type and raise method.
        /// </summary>
        public virtual void OnLimitLine2PositionChange(int index, double oldValue, double newValue)
        {
            IiXYPlotXEvents_OnLimitLine2PositionChangeEvent e = 
                new IiXYPlotXEvents_OnLimitLine2PositionChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnLimitLine2PositionChange(parent, e);
        }

        /// <summary>
        /// index, oldValue and newValue are forwarded one-way through their own event type.
        /// </summary>
        public virtual void OnLimitLine1PositionChange(int index, double oldValue, double newValue)
        {
            IiXYPlotXEvents_OnLimitLine1PositionChangeEvent e = 
                new IiXYPlotXEvents_OnLimitLine1PositionChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnLimitLine1PositionChange(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnLostFocusLegend(int index)
        {
            IiXYPlotXEvents_OnLostFocusLegendEvent e = 
                new IiXYPlotXEvents_OnLostFocusLegendEvent(index);
            parent.RaiseOnOnLostFocusLegend(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnLostFocusDataView(int index)
        {
            IiXYPlotXEvents_OnLostFocusDataViewEvent e = 
                new IiXYPlotXEvents_OnLostFocusDataViewEvent(index);
            parent.RaiseOnOnLostFocusDataView(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnLostFocusDataCursor(int index)
        {
            IiXYPlotXEvents_OnLostFocusDataCursorEvent e = 
                new IiXYPlotXEvents_OnLostFocusDataCursorEvent(index);
            parent.RaiseOnOnLostFocusDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnLostFocusYAxis(int index)
        {
            IiXYPlotXEvents_OnLostFocusYAxisEvent e = 
                new IiXYPlotXEvents_OnLostFocusYAxisEvent(index);
            parent.RaiseOnOnLostFocusYAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnLostFocusXAxis(int index)
        {
            IiXYPlotXEvents_OnLostFocusXAxisEvent e = 
                new IiXYPlotXEvents_OnLostFocusXAxisEvent(index);
            parent.RaiseOnOnLostFocusXAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnLostFocusChannel(int index)
        {
            IiXYPlotXEvents_OnLostFocusChannelEvent e = 
                new IiXYPlotXEvents_OnLostFocusChannelEvent(index);
            parent.RaiseOnOnLostFocusChannel(parent, e);
        }

        /// <summary>
        /// Got-focus counterpart of OnLostFocusLegend: index only, one-way.
        /// </summary>
        public virtual void OnGotFocusLegend(int index)
        {
            IiXYPlotXEvents_OnGotFocusLegendEvent e = 
                new IiXYPlotXEvents_OnGotFocusLegendEvent(index);
            parent.RaiseOnOnGotFocusLegend(parent, e);
        }

        /// <summary>
        /// Got-focus counterpart for data views: index only, one-way.
        /// </summary>
        public virtual void OnGotFocusDataView(int index)
        {
            IiXYPlotXEvents_OnGotFocusDataViewEvent e = 
                new IiXYPlotXEvents_OnGotFocusDataViewEvent(index);
            parent.RaiseOnOnGotFocusDataView(parent, e);
        }

        /// <summary>
        /// Got-focus counterpart for data cursors: index only, one-way.
        /// </summary>
        public virtual void OnGotFocusDataCursor(int index)
        {
            IiXYPlotXEvents_OnGotFocusDataCursorEvent e = 
                new IiXYPlotXEvents_OnGotFocusDataCursorEvent(index);
            parent.RaiseOnOnGotFocusDataCursor(parent, e);
        }

        /// <summary>
        /// Got-focus counterpart for the Y axis: index only, one-way.
        /// </summary>
        public virtual void OnGotFocusYAxis(int index)
        {
            IiXYPlotXEvents_OnGotFocusYAxisEvent e = 
                new IiXYPlotXEvents_OnGotFocusYAxisEvent(index);
            parent.RaiseOnOnGotFocusYAxis(parent, e);
        }

        /// <summary>
        /// Got-focus counterpart for the X axis: index only, one-way.
        /// </summary>
        public virtual void OnGotFocusXAxis(int index)
        {
            IiXYPlotXEvents_OnGotFocusXAxisEvent e = 
                new IiXYPlotXEvents_OnGotFocusXAxisEvent(index);
            parent.RaiseOnOnGotFocusXAxis(parent, e);
        }

        /// <summary>
        /// Got-focus counterpart for channels: index only, one-way.
        /// </summary>
        public virtual void OnGotFocusChannel(int index)
        {
            IiXYPlotXEvents_OnGotFocusChannelEvent e = 
                new IiXYPlotXEvents_OnGotFocusChannelEvent(index);
            parent.RaiseOnOnGotFocusChannel(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnClickAnnotation(int index)
        {
            IiXYPlotXEvents_OnClickAnnotationEvent e = 
                new IiXYPlotXEvents_OnClickAnnotationEvent(index);
            parent.RaiseOnOnClickAnnotation(parent, e);
        }

        /// <summary>
        /// Same two-int order as OnDblClickDataPoint: channelIndex first, dataIndex second.
        /// </summary>
        public virtual void OnClickDataPoint(int channelIndex, int dataIndex)
        {
            IiXYPlotXEvents_OnClickDataPointEvent e = 
                new IiXYPlotXEvents_OnClickDataPointEvent(channelIndex, dataIndex);
            parent.RaiseOnOnClickDataPoint(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed one-way.
        /// </summary>
        public virtual void OnAfterPrint()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterPrint(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed one-way.
        /// </summary>
        public virtual void OnBeforePrint()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnBeforePrint(parent, e);
        }

        /// <summary>
        /// value goes to the event object one-way, and only aLabel is copied back. A handler sets
        /// the label text by assigning e.aLabel, which may also leave it null.
        /// </summary>
        public virtual void OnYAxisCustomizeLabel(int index, double value, ref string aLabel)
        {
            IiXYPlotXEvents_OnYAxisCustomizeLabelEvent e = 
                new IiXYPlotXEvents_OnYAxisCustomizeLabelEvent(index, value, aLabel);
            parent.RaiseOnOnYAxisCustomizeLabel(parent, e);
            // Copy-back of the label after the raise; an exception escaping the raise skips it and
            // aLabel stays as passed.
            aLabel = e.aLabel;
        }

        /// <summary>
        /// X-axis counterpart of OnYAxisCustomizeLabel: value one-way, aLabel two-way.
        /// </summary>
        public virtual void OnXAxisCustomizeLabel(int index, double value, ref string aLabel)
        {
            IiXYPlotXEvents_OnXAxisCustomizeLabelEvent e = 
                new IiXYPlotXEvents_OnXAxisCustomizeLabelEvent(index, value, aLabel);
            parent.RaiseOnOnXAxisCustomizeLabel(parent, e);
            // Copy-back of the label after the raise.
            aLabel = e.aLabel;
        }

        /// <summary>
        /// index, oldValue and newValue are forwarded one-way; no ref parameter, so nothing
        /// returns.
        /// </summary>
        public virtual void OnYAxisMinChange(int index, double oldValue, double newValue)
        {
            IiXYPlotXEvents_OnYAxisMinChangeEvent e = 
                new IiXYPlotXEvents_OnYAxisMinChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnYAxisMinChange(parent, e);
        }

        /// <summary>
        /// Same three-value one-way shape as OnYAxisMinChange, reporting span instead of minimum.
        /// </summary>
        public virtual void OnYAxisSpanChange(int index, double oldValue, double newValue)
        {
            IiXYPlotXEvents_OnYAxisSpanChangeEvent e = 
                new IiXYPlotXEvents_OnYAxisSpanChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnYAxisSpanChange(parent, e);
        }

        /// <summary>
        /// X-axis counterpart of OnYAxisMinChange: three values, one-way.
        /// </summary>
        public virtual void OnXAxisMinChange(int index, double oldValue, double newValue)
        {
            IiXYPlotXEvents_OnXAxisMinChangeEvent e = 
                new IiXYPlotXEvents_OnXAxisMinChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnXAxisMinChange(parent, e);
        }

        /// <summary>
        /// X-axis counterpart of OnYAxisSpanChange: three values, one-way.
        /// </summary>
        public virtual void OnXAxisSpanChange(int index, double oldValue, double newValue)
        {
            IiXYPlotXEvents_OnXAxisSpanChangeEvent e = 
                new IiXYPlotXEvents_OnXAxisSpanChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnXAxisSpanChange(parent, e);
        }

        /// <summary>
        /// Forwards the index alone; the raise is one-way.
        /// </summary>
        public virtual void OnDataCursorChange(int index)
        {
            IiXYPlotXEvents_OnDataCursorChangeEvent e = 
                new IiXYPlotXEvents_OnDataCursorChangeEvent(index);
            parent.RaiseOnOnDataCursorChange(parent, e);
        }

        /// <summary>
        /// Plot-wide mouse-up: the same button, shift, x, y layout as the OnMouseUp… callbacks but
        /// with no index argument.
        /// </summary>
        public virtual void OnMouseUp(short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseUpEvent e = 
                new IiXYPlotXEvents_OnMouseUpEvent(button, shift, x, y);
            parent.RaiseOnOnMouseUp(parent, e);
        }

        /// <summary>
        /// Plot-wide mouse move: shift, x and y only, with no index and no button.
        /// </summary>
        public virtual void OnMouseMove(short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseMoveEvent e = 
                new IiXYPlotXEvents_OnMouseMoveEvent(shift, x, y);
            parent.RaiseOnOnMouseMove(parent, e);
        }

        /// <summary>
        /// Plot-wide mouse-down: button, shift, x and y with no index; nothing returns.
        /// </summary>
        public virtual void OnMouseDown(short button, short shift, int x, int y)
        {
            IiXYPlotXEvents_OnMouseDownEvent e = 
                new IiXYPlotXEvents_OnMouseDownEvent(button, shift, x, y);
            parent.RaiseOnOnMouseDown(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed one-way.
        /// </summary>
        public virtual void OnDblClick()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnDblClick(parent, e);
        }

        /// <summary>
        /// No data, so a new System.EventArgs is passed one-way.
        /// </summary>
        public virtual void OnClick()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnClick(parent, e);
        }
    }
}
