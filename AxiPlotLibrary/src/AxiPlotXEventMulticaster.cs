/*
 * Turns each callback of the iPlotLibrary.IiPlotXEvents interface into a call on the owning
 * AxiPlotX control. Every method follows the same path: it packs its arguments into an
 * event-argument object, then passes that object to the matching RaiseOnOn… method on the parent,
 * with the parent as the sender. For callbacks with no arguments, the object is a plain
 * System.EventArgs. For callbacks with ref parameters, the method reads the affected fields back
 * from the event object once the raise call returns, so a handler can change what the caller
 * receives. The only state is the parent reference, which is fixed at construction and shared by
 * every callback.
 */
namespace AxiPlotLibrary
{

    /// <summary>
    /// Implements the event interface, so an instance can be handed to whatever calls
    /// IiPlotXEvents. It adds no logic of its own beyond packing arguments and copying values back.
    /// Each method is virtual, so a subclass can replace the forwarding for a single event and
    /// leave the others as they are.
    /// </summary>
    public class AxiPlotXEventMulticaster 
        : iPlotLibrary.IiPlotXEvents
    {
        /// <summary>
        /// The control that receives every forwarded event, and the sender that handlers see.
        /// Nothing checks it for null. If it is null, every callback throws a
        /// NullReferenceException at its RaiseOnOn… call.
        /// </summary>
        AxiPlotX parent;
        /// <summary>
        /// The reference is stored as given and never reassigned, so all callbacks on this instance
        /// go to the same control for its whole lifetime.
        /// </summary>
        public AxiPlotXEventMulticaster( AxiPlotX parent )
        {
            this.parent = parent;
        }

        /// <summary>
        /// The cancel flag travels in both directions. Its incoming value seeds e.cancel, and after
        /// the raise call the caller's cancel is set to whatever e.cancel holds. If no handler
        /// changes it, the original value is written back unchanged.
        /// </summary>
        public virtual void OnBeforeToolBarButtonClick(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType, ref bool cancel)
        {
            // The current cancel value is copied into the event object, so handlers can see
            // whether it already arrived as true.
            IiPlotXEvents_OnBeforeToolBarButtonClickEvent e = 
                new IiPlotXEvents_OnBeforeToolBarButtonClickEvent(index, buttonType, cancel);
            parent.RaiseOnOnBeforeToolBarButtonClick(parent, e);
            // This write-back must come after the raise call. Moved earlier, it would return the
            // pre-handler value and lose any handler's change. For example, an incoming false that
            // a handler sets to true reaches the caller as true.
            cancel = e.cancel;
        }

        /// <summary>
        /// Passes four values in the order oldMin, oldSpan, newMin, newSpan plus the axis index.
        /// They are not ref parameters, so nothing a handler does flows back. Swapping the argument
        /// order here would silently mislabel the values handlers read.
        /// </summary>
        public virtual void OnYAxisMinSpanChangeFinished(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiPlotXEvents_OnYAxisMinSpanChangeFinishedEvent e = 
                new IiPlotXEvents_OnYAxisMinSpanChangeFinishedEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnYAxisMinSpanChangeFinished(parent, e);
        }

        /// <summary>
        /// Same shape and ordering as the Y-axis variant, raised through the X-axis method, so
        /// handlers for the two axes stay separate.
        /// </summary>
        public virtual void OnXAxisMinSpanChangeFinished(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiPlotXEvents_OnXAxisMinSpanChangeFinishedEvent e = 
                new IiPlotXEvents_OnXAxisMinSpanChangeFinishedEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnXAxisMinSpanChangeFinished(parent, e);
        }

        /// <summary>
        /// Carries no data. Handlers learn only that the event happened and which control sent it.
        /// </summary>
        public virtual void OnAfterPaint()
        {
            // A new instance is created on every call. Nothing is read back from it afterwards, so
            // a handler cannot return anything through this event.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterPaint(parent, e);
        }

        /// <summary>
        /// The MouseMove… family carries index, shift, x and y with no button argument. These are
        /// forwarded as given, with no coordinate conversion. The values are passed by value, so
        /// handler changes to the event object do not reach the caller.
        /// </summary>
        public virtual void OnMouseMoveAnnotation(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveAnnotationEvent e = 
                new IiPlotXEvents_OnMouseMoveAnnotationEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveAnnotation(parent, e);
        }

        /// <summary>
        /// Same pattern as the annotation variant. Only the argument class and the raise method
        /// differ, so a handler for one element type never fires for another.
        /// </summary>
        public virtual void OnMouseMoveDataCursor(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveDataCursorEvent e = 
                new IiPlotXEvents_OnMouseMoveDataCursorEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveDataCursor(parent, e);
        }

        /// <summary>
        /// The forwarded index and coordinates are exactly what the caller supplied. No range check
        /// happens here, so handlers must cope with whatever values arrive.
        /// </summary>
        public virtual void OnMouseMoveLimit(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveLimitEvent e = 
                new IiPlotXEvents_OnMouseMoveLimitEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveLimit(parent, e);
        }

        /// <summary>
        /// Mirrors the other MouseMove forwarders, with the channel-specific argument class and
        /// raise method.
        /// </summary>
        public virtual void OnMouseMoveChannel(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveChannelEvent e = 
                new IiPlotXEvents_OnMouseMoveChannelEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveChannel(parent, e);
        }

        /// <summary>
        /// Mirrors the other MouseMove forwarders, with the legend-specific argument class and
        /// raise method.
        /// </summary>
        public virtual void OnMouseMoveLegend(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveLegendEvent e = 
                new IiPlotXEvents_OnMouseMoveLegendEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveLegend(parent, e);
        }

        /// <summary>
        /// Mirrors the other MouseMove forwarders, with the data-view-specific argument class and
        /// raise method.
        /// </summary>
        public virtual void OnMouseMoveDataView(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveDataViewEvent e = 
                new IiPlotXEvents_OnMouseMoveDataViewEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveDataView(parent, e);
        }

        /// <summary>
        /// Mirrors the other MouseMove forwarders, with the Y-axis-specific argument class and
        /// raise method.
        /// </summary>
        public virtual void OnMouseMoveYAxis(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveYAxisEvent e = 
                new IiPlotXEvents_OnMouseMoveYAxisEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveYAxis(parent, e);
        }

        /// <summary>
        /// Mirrors the other MouseMove forwarders, with the X-axis-specific argument class and
        /// raise method.
        /// </summary>
        public virtual void OnMouseMoveXAxis(int index, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveXAxisEvent e = 
                new IiPlotXEvents_OnMouseMoveXAxisEvent(index, shift, x, y);
            parent.RaiseOnOnMouseMoveXAxis(parent, e);
        }

        /// <summary>
        /// The MouseUp… family adds a button argument ahead of shift. The constructor order is
        /// index, button, shift, x, y, and it must match the interface order, or button and shift
        /// would be swapped for handlers.
        /// </summary>
        public virtual void OnMouseUpAnnotation(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpAnnotationEvent e = 
                new IiPlotXEvents_OnMouseUpAnnotationEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpAnnotation(parent, e);
        }

        /// <summary>
        /// Same five-value forwarding as the other MouseUp methods. Nothing is copied back.
        /// </summary>
        public virtual void OnMouseUpDataCursor(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpDataCursorEvent e = 
                new IiPlotXEvents_OnMouseUpDataCursorEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpDataCursor(parent, e);
        }

        /// <summary>
        /// Same five-value forwarding as the other MouseUp methods, aimed at the limit-specific
        /// raise method.
        /// </summary>
        public virtual void OnMouseUpLimit(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpLimitEvent e = 
                new IiPlotXEvents_OnMouseUpLimitEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpLimit(parent, e);
        }

        /// <summary>
        /// Same five-value forwarding as the other MouseUp methods, aimed at the channel-specific
        /// raise method.
        /// </summary>
        public virtual void OnMouseUpChannel(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpChannelEvent e = 
                new IiPlotXEvents_OnMouseUpChannelEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpChannel(parent, e);
        }

        /// <summary>
        /// Same five-value forwarding as the other MouseUp methods, aimed at the legend-specific
        /// raise method.
        /// </summary>
        public virtual void OnMouseUpLegend(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpLegendEvent e = 
                new IiPlotXEvents_OnMouseUpLegendEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpLegend(parent, e);
        }

        /// <summary>
        /// Same five-value forwarding as the other MouseUp methods, aimed at the data-view-specific
        /// raise method.
        /// </summary>
        public virtual void OnMouseUpDataView(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpDataViewEvent e = 
                new IiPlotXEvents_OnMouseUpDataViewEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpDataView(parent, e);
        }

        /// <summary>
        /// Same five-value forwarding as the other MouseUp methods, aimed at the Y-axis-specific
        /// raise method.
        /// </summary>
        public virtual void OnMouseUpYAxis(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpYAxisEvent e = 
                new IiPlotXEvents_OnMouseUpYAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpYAxis(parent, e);
        }

        /// <summary>
        /// Same five-value forwarding as the other MouseUp methods, aimed at the X-axis-specific
        /// raise method.
        /// </summary>
        public virtual void OnMouseUpXAxis(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpXAxisEvent e = 
                new IiPlotXEvents_OnMouseUpXAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseUpXAxis(parent, e);
        }

        /// <summary>
        /// The MouseDown… family uses the same index, button, shift, x, y shape as MouseUp. Each
        /// element type has its own argument class and raise method.
        /// </summary>
        public virtual void OnMouseDownAnnotation(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownAnnotationEvent e = 
                new IiPlotXEvents_OnMouseDownAnnotationEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownAnnotation(parent, e);
        }

        /// <summary>
        /// Forwards as given, with no read-back.
        /// </summary>
        public virtual void OnMouseDownDataCursor(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownDataCursorEvent e = 
                new IiPlotXEvents_OnMouseDownDataCursorEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards as given, with no read-back.
        /// </summary>
        public virtual void OnMouseDownLimit(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownLimitEvent e = 
                new IiPlotXEvents_OnMouseDownLimitEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownLimit(parent, e);
        }

        /// <summary>
        /// Forwards as given, with no read-back.
        /// </summary>
        public virtual void OnMouseDownChannel(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownChannelEvent e = 
                new IiPlotXEvents_OnMouseDownChannelEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownChannel(parent, e);
        }

        /// <summary>
        /// Forwards as given, with no read-back.
        /// </summary>
        public virtual void OnMouseDownLegend(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownLegendEvent e = 
                new IiPlotXEvents_OnMouseDownLegendEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownLegend(parent, e);
        }

        /// <summary>
        /// Forwards as given, with no read-back.
        /// </summary>
        public virtual void OnMouseDownDataView(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownDataViewEvent e = 
                new IiPlotXEvents_OnMouseDownDataViewEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownDataView(parent, e);
        }

        /// <summary>
        /// Forwards as given, with no read-back.
        /// </summary>
        public virtual void OnMouseDownYAxis(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownYAxisEvent e = 
                new IiPlotXEvents_OnMouseDownYAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownYAxis(parent, e);
        }

        /// <summary>
        /// Forwards as given, with no read-back.
        /// </summary>
        public virtual void OnMouseDownXAxis(int index, short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownXAxisEvent e = 
                new IiPlotXEvents_OnMouseDownXAxisEvent(index, button, shift, x, y);
            parent.RaiseOnOnMouseDownXAxis(parent, e);
        }

        /// <summary>
        /// Unlike OnBeforeToolBarButtonClick, this has no cancel parameter. Handlers receive the
        /// index and button type only and cannot pass anything back.
        /// </summary>
        public virtual void OnToolBarButtonClick(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType)
        {
            IiPlotXEvents_OnToolBarButtonClickEvent e = 
                new IiPlotXEvents_OnToolBarButtonClickEvent(index, buttonType);
            parent.RaiseOnOnToolBarButtonClick(parent, e);
        }

        /// <summary>
        /// The hint text is a ref string. It seeds e.aText, and after the raise the caller's text
        /// becomes e.aText, so a handler can replace the hint. With no handler change, the original
        /// string is returned as is.
        /// </summary>
        public virtual void OnToolBarCustomizeHint(int index, ref string aText)
        {
            IiPlotXEvents_OnToolBarCustomizeHintEvent e = 
                new IiPlotXEvents_OnToolBarCustomizeHintEvent(index, aText);
            parent.RaiseOnOnToolBarCustomizeHint(parent, e);
            // Reading the field after the raise call is what lets a handler's replacement text
            // reach the caller. If a handler sets e.aText to null, null is what the caller
            // receives.
            aText = e.aText;
        }

        /// <summary>
        /// Same in-and-out handling of aText as the toolbar hint, raised through the Y-axis method.
        /// </summary>
        public virtual void OnYAxisCustomizeHint(int index, ref string aText)
        {
            IiPlotXEvents_OnYAxisCustomizeHintEvent e = 
                new IiPlotXEvents_OnYAxisCustomizeHintEvent(index, aText);
            parent.RaiseOnOnYAxisCustomizeHint(parent, e);
            aText = e.aText;
        }

        /// <summary>
        /// Same in-and-out handling of aText as the toolbar hint, raised through the X-axis method.
        /// </summary>
        public virtual void OnXAxisCustomizeHint(int index, ref string aText)
        {
            IiPlotXEvents_OnXAxisCustomizeHintEvent e = 
                new IiPlotXEvents_OnXAxisCustomizeHintEvent(index, aText);
            parent.RaiseOnOnXAxisCustomizeHint(parent, e);
            aText = e.aText;
        }

        /// <summary>
        /// Carries only the index. With no ref parameter, there is no channel back to the caller.
        /// </summary>
        public virtual void OnBeforeDataCursorUpdate(int index)
        {
            IiPlotXEvents_OnBeforeDataCursorUpdateEvent e = 
                new IiPlotXEvents_OnBeforeDataCursorUpdateEvent(index);
            parent.RaiseOnOnBeforeDataCursorUpdate(parent, e);
        }

        /// <summary>
        /// One of several argument-less notifications. Each builds a fresh EventArgs and forwards
        /// it with the parent as sender.
        /// </summary>
        public virtual void OnAfterCloseEditor()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterCloseEditor(parent, e);
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnAfterOpenEditor()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterOpenEditor(parent, e);
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnAfterSaveData()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterSaveData(parent, e);
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnAfterLoadData()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterLoadData(parent, e);
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnAfterSaveProperties()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterSaveProperties(parent, e);
        }

        /// <summary>
        /// Has the same four-value shape as OnYAxisMinSpanChangeFinished but a separate argument
        /// class and raise method, so handlers of one are not called for the other.
        /// </summary>
        public virtual void OnYAxisMinSpanChange(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiPlotXEvents_OnYAxisMinSpanChangeEvent e = 
                new IiPlotXEvents_OnYAxisMinSpanChangeEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnYAxisMinSpanChange(parent, e);
        }

        /// <summary>
        /// The X-axis counterpart of the method above, with the same argument order: index, oldMin,
        /// oldSpan, newMin, newSpan.
        /// </summary>
        public virtual void OnXAxisMinSpanChange(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            IiPlotXEvents_OnXAxisMinSpanChangeEvent e = 
                new IiPlotXEvents_OnXAxisMinSpanChangeEvent(index, oldMin, oldSpan, newMin, newSpan);
            parent.RaiseOnOnXAxisMinSpanChange(parent, e);
        }

        /// <summary>
        /// The DblClick… family forwards a single index, except for the data-point variant. The
        /// values go one way only.
        /// </summary>
        public virtual void OnDblClickAnnotation(int index)
        {
            IiPlotXEvents_OnDblClickAnnotationEvent e = 
                new IiPlotXEvents_OnDblClickAnnotationEvent(index);
            parent.RaiseOnOnDblClickAnnotation(parent, e);
        }

        /// <summary>
        /// Identifies the point by two values, channelIndex then dataIndex, in that order. No other
        /// DblClick method has this two-index form.
        /// </summary>
        public virtual void OnDblClickDataPoint(int channelIndex, int dataIndex)
        {
            IiPlotXEvents_OnDblClickDataPointEvent e = 
                new IiPlotXEvents_OnDblClickDataPointEvent(channelIndex, dataIndex);
            parent.RaiseOnOnDblClickDataPoint(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDblClickDataCursor(int index)
        {
            IiPlotXEvents_OnDblClickDataCursorEvent e = 
                new IiPlotXEvents_OnDblClickDataCursorEvent(index);
            parent.RaiseOnOnDblClickDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDblClickLimit(int index)
        {
            IiPlotXEvents_OnDblClickLimitEvent e = 
                new IiPlotXEvents_OnDblClickLimitEvent(index);
            parent.RaiseOnOnDblClickLimit(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDblClickChannel(int index)
        {
            IiPlotXEvents_OnDblClickChannelEvent e = 
                new IiPlotXEvents_OnDblClickChannelEvent(index);
            parent.RaiseOnOnDblClickChannel(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDblClickLegend(int index)
        {
            IiPlotXEvents_OnDblClickLegendEvent e = 
                new IiPlotXEvents_OnDblClickLegendEvent(index);
            parent.RaiseOnOnDblClickLegend(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDblClickDataView(int index)
        {
            IiPlotXEvents_OnDblClickDataViewEvent e = 
                new IiPlotXEvents_OnDblClickDataViewEvent(index);
            parent.RaiseOnOnDblClickDataView(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDblClickYAxis(int index)
        {
            IiPlotXEvents_OnDblClickYAxisEvent e = 
                new IiPlotXEvents_OnDblClickYAxisEvent(index);
            parent.RaiseOnOnDblClickYAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDblClickXAxis(int index)
        {
            IiPlotXEvents_OnDblClickXAxisEvent e = 
                new IiPlotXEvents_OnDblClickXAxisEvent(index);
            parent.RaiseOnOnDblClickXAxis(parent, e);
        }

        /// <summary>
        /// The Click… family mirrors the DblClick… family, with one index per element and a
        /// separate raise method for each.
        /// </summary>
        public virtual void OnClickDataCursor(int index)
        {
            IiPlotXEvents_OnClickDataCursorEvent e = 
                new IiPlotXEvents_OnClickDataCursorEvent(index);
            parent.RaiseOnOnClickDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnClickLimit(int index)
        {
            IiPlotXEvents_OnClickLimitEvent e = 
                new IiPlotXEvents_OnClickLimitEvent(index);
            parent.RaiseOnOnClickLimit(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnClickChannel(int index)
        {
            IiPlotXEvents_OnClickChannelEvent e = 
                new IiPlotXEvents_OnClickChannelEvent(index);
            parent.RaiseOnOnClickChannel(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnClickLegend(int index)
        {
            IiPlotXEvents_OnClickLegendEvent e = 
                new IiPlotXEvents_OnClickLegendEvent(index);
            parent.RaiseOnOnClickLegend(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnClickDataView(int index)
        {
            IiPlotXEvents_OnClickDataViewEvent e = 
                new IiPlotXEvents_OnClickDataViewEvent(index);
            parent.RaiseOnOnClickDataView(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnClickYAxis(int index)
        {
            IiPlotXEvents_OnClickYAxisEvent e = 
                new IiPlotXEvents_OnClickYAxisEvent(index);
            parent.RaiseOnOnClickYAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnClickXAxis(int index)
        {
            IiPlotXEvents_OnClickXAxisEvent e = 
                new IiPlotXEvents_OnClickXAxisEvent(index);
            parent.RaiseOnOnClickXAxis(parent, e);
        }

        /// <summary>
        /// Uses the same aText round trip as the other CustomizeHint methods, so a handler's
        /// replacement text reaches the caller.
        /// </summary>
        public virtual void OnDataCursorCustomizeHint(int index, ref string aText)
        {
            IiPlotXEvents_OnDataCursorCustomizeHintEvent e = 
                new IiPlotXEvents_OnDataCursorCustomizeHintEvent(index, aText);
            parent.RaiseOnOnDataCursorCustomizeHint(parent, e);
            aText = e.aText;
        }

        /// <summary>
        /// The PopupMenu… methods send index, cancel and the screen position, then return e.cancel
        /// through the ref flag. screenX and screenY go out only and are never read back.
        /// </summary>
        public virtual void OnPopupMenuLimit(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuLimitEvent e = 
                new IiPlotXEvents_OnPopupMenuLimitEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuLimit(parent, e);
            // Copied back after the raise so a handler's change to e.cancel reaches the caller.
            // For example, an incoming false that a handler sets to true returns true.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same cancel round trip as the limit popup.
        /// </summary>
        public virtual void OnPopupMenuAnnotation(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuAnnotationEvent e = 
                new IiPlotXEvents_OnPopupMenuAnnotationEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuAnnotation(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Same cancel round trip as the limit popup.
        /// </summary>
        public virtual void OnPopupMenuLegend(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuLegendEvent e = 
                new IiPlotXEvents_OnPopupMenuLegendEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuLegend(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Same cancel round trip as the limit popup.
        /// </summary>
        public virtual void OnPopupMenuDataView(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuDataViewEvent e = 
                new IiPlotXEvents_OnPopupMenuDataViewEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuDataView(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Same cancel round trip as the limit popup.
        /// </summary>
        public virtual void OnPopupMenuDataCursor(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuDataCursorEvent e = 
                new IiPlotXEvents_OnPopupMenuDataCursorEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuDataCursor(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Same cancel round trip as the limit popup.
        /// </summary>
        public virtual void OnPopupMenuYAxis(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuYAxisEvent e = 
                new IiPlotXEvents_OnPopupMenuYAxisEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuYAxis(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Same cancel round trip as the limit popup.
        /// </summary>
        public virtual void OnPopupMenuXAxis(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuXAxisEvent e = 
                new IiPlotXEvents_OnPopupMenuXAxisEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuXAxis(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Same cancel round trip as the limit popup.
        /// </summary>
        public virtual void OnPopupMenuChannel(int index, ref bool cancel, int screenX, int screenY)
        {
            IiPlotXEvents_OnPopupMenuChannelEvent e = 
                new IiPlotXEvents_OnPopupMenuChannelEvent(index, cancel, screenX, screenY);
            parent.RaiseOnOnPopupMenuChannel(parent, e);
            cancel = e.cancel;
        }

        /// <summary>
        /// Focus notifications forward only an index, with nothing read back.
        /// </summary>
        public virtual void OnLostFocusAnnotation(int index)
        {
            IiPlotXEvents_OnLostFocusAnnotationEvent e = 
                new IiPlotXEvents_OnLostFocusAnnotationEvent(index);
            parent.RaiseOnOnLostFocusAnnotation(parent, e);
        }

        public virtual void OnGotFocusAnnotation(int index)
        {
            IiPlotXEvents_OnGotFocusAnnotationEvent e = 
                new IiPlotXEvents_OnGotFocusAnnotationEvent(index);
            parent.RaiseOnOnGotFocusAnnotation(parent, e);
        }

        /// <summary>
        /// Separate from OnAnnotationCoordinatesChange below, with its own argument class and raise
        /// method. Handlers subscribed to one do not receive the other.
        /// </summary>
        public virtual void OnAnnotationCoordinatesChangeFinished(int index)
        {
            IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent e = 
                new IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent(index);
            parent.RaiseOnOnAnnotationCoordinatesChangeFinished(parent, e);
        }

        /// <summary>
        /// The key code is ref. It goes into the event object and comes back from e.key after the
        /// raise, so a handler may rewrite it. shift goes out only.
        /// </summary>
        public virtual void OnKeyUp(ref short key, short shift)
        {
            IiPlotXEvents_OnKeyUpEvent e = 
                new IiPlotXEvents_OnKeyUpEvent(key, shift);
            parent.RaiseOnOnKeyUp(parent, e);
            // With no handler change, the caller gets its original key. If a handler sets e.key to
            // 0, the caller's key becomes 0.
            key = e.key;
        }

        /// <summary>
        /// Same key round trip as OnKeyUp, through the key-down raise method.
        /// </summary>
        public virtual void OnKeyDown(ref short key, short shift)
        {
            IiPlotXEvents_OnKeyDownEvent e = 
                new IiPlotXEvents_OnKeyDownEvent(key, shift);
            parent.RaiseOnOnKeyDown(parent, e);
            key = e.key;
        }

        /// <summary>
        /// Carries only the key, with no shift value, and still copies e.key back after the raise.
        /// </summary>
        public virtual void OnKeyPress(ref short key)
        {
            IiPlotXEvents_OnKeyPressEvent e = 
                new IiPlotXEvents_OnKeyPressEvent(key);
            parent.RaiseOnOnKeyPress(parent, e);
            key = e.key;
        }

        /// <summary>
        /// Forwards the index only. Compare the Finished variant above.
        /// </summary>
        public virtual void OnAnnotationCoordinatesChange(int index)
        {
            IiPlotXEvents_OnAnnotationCoordinatesChangeEvent e = 
                new IiPlotXEvents_OnAnnotationCoordinatesChangeEvent(index);
            parent.RaiseOnOnAnnotationCoordinatesChange(parent, e);
        }

        /// <summary>
        /// The only callback with five ref parameters. All four rectangle edges and the cancel flag
        /// go into the event object, and each is copied back after the raise.
        /// </summary>
        public virtual void OnBeforeZoomBox(ref int left, ref int top, ref int right, ref int bottom, ref bool cancel)
        {
            // The argument order left, top, right, bottom, cancel must match the constructor's, or
            // the edges would be read back into the wrong variables.
            IiPlotXEvents_OnBeforeZoomBoxEvent e = 
                new IiPlotXEvents_OnBeforeZoomBoxEvent(left, top, right, bottom, cancel);
            parent.RaiseOnOnBeforeZoomBox(parent, e);
            // Each edge is written back even when unchanged. A handler that moves only e.left from
            // 10 to 20 returns left=20, and top, right and bottom return as they came in.
            left = e.left;
            top = e.top;
            right = e.right;
            bottom = e.bottom;
            // The cancel flag is read back last, alongside the edges. Nothing here stops the edges
            // from being written when cancel is true.
            cancel = e.cancel;
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnAfterLoadProperties()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterLoadProperties(parent, e);
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnBeforeLoadProperties()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnBeforeLoadProperties(parent, e);
        }

        /// <summary>
        /// Forwards index, oldValue and newValue for the line-2 variant. Each line number has its
        /// own argument class and raise method.
        /// </summary>
        public virtual void OnLimitLine2PositionChange(int index, double oldValue, double newValue)
        {
            IiPlotXEvents_OnLimitLine2PositionChangeEvent e = 
                new IiPlotXEvents_OnLimitLine2PositionChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnLimitLine2PositionChange(parent, e);
        }

        /// <summary>
        /// The line-1 counterpart, with the same three-value shape.
        /// </summary>
        public virtual void OnLimitLine1PositionChange(int index, double oldValue, double newValue)
        {
            IiPlotXEvents_OnLimitLine1PositionChangeEvent e = 
                new IiPlotXEvents_OnLimitLine1PositionChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnLimitLine1PositionChange(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnLostFocusLegend(int index)
        {
            IiPlotXEvents_OnLostFocusLegendEvent e = 
                new IiPlotXEvents_OnLostFocusLegendEvent(index);
            parent.RaiseOnOnLostFocusLegend(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnLostFocusDataView(int index)
        {
            IiPlotXEvents_OnLostFocusDataViewEvent e = 
                new IiPlotXEvents_OnLostFocusDataViewEvent(index);
            parent.RaiseOnOnLostFocusDataView(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnLostFocusDataCursor(int index)
        {
            IiPlotXEvents_OnLostFocusDataCursorEvent e = 
                new IiPlotXEvents_OnLostFocusDataCursorEvent(index);
            parent.RaiseOnOnLostFocusDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnLostFocusYAxis(int index)
        {
            IiPlotXEvents_OnLostFocusYAxisEvent e = 
                new IiPlotXEvents_OnLostFocusYAxisEvent(index);
            parent.RaiseOnOnLostFocusYAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnLostFocusXAxis(int index)
        {
            IiPlotXEvents_OnLostFocusXAxisEvent e = 
                new IiPlotXEvents_OnLostFocusXAxisEvent(index);
            parent.RaiseOnOnLostFocusXAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnLostFocusChannel(int index)
        {
            IiPlotXEvents_OnLostFocusChannelEvent e = 
                new IiPlotXEvents_OnLostFocusChannelEvent(index);
            parent.RaiseOnOnLostFocusChannel(parent, e);
        }

        /// <summary>
        /// GotFocus methods pair with the LostFocus ones above, one per element type, each
        /// forwarding just the index.
        /// </summary>
        public virtual void OnGotFocusLegend(int index)
        {
            IiPlotXEvents_OnGotFocusLegendEvent e = 
                new IiPlotXEvents_OnGotFocusLegendEvent(index);
            parent.RaiseOnOnGotFocusLegend(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnGotFocusDataView(int index)
        {
            IiPlotXEvents_OnGotFocusDataViewEvent e = 
                new IiPlotXEvents_OnGotFocusDataViewEvent(index);
            parent.RaiseOnOnGotFocusDataView(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnGotFocusDataCursor(int index)
        {
            IiPlotXEvents_OnGotFocusDataCursorEvent e = 
                new IiPlotXEvents_OnGotFocusDataCursorEvent(index);
            parent.RaiseOnOnGotFocusDataCursor(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnGotFocusYAxis(int index)
        {
            IiPlotXEvents_OnGotFocusYAxisEvent e = 
                new IiPlotXEvents_OnGotFocusYAxisEvent(index);
            parent.RaiseOnOnGotFocusYAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnGotFocusXAxis(int index)
        {
            IiPlotXEvents_OnGotFocusXAxisEvent e = 
                new IiPlotXEvents_OnGotFocusXAxisEvent(index);
            parent.RaiseOnOnGotFocusXAxis(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnGotFocusChannel(int index)
        {
            IiPlotXEvents_OnGotFocusChannelEvent e = 
                new IiPlotXEvents_OnGotFocusChannelEvent(index);
            parent.RaiseOnOnGotFocusChannel(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnClickAnnotation(int index)
        {
            IiPlotXEvents_OnClickAnnotationEvent e = 
                new IiPlotXEvents_OnClickAnnotationEvent(index);
            parent.RaiseOnOnClickAnnotation(parent, e);
        }

        /// <summary>
        /// Uses the same channelIndex, dataIndex order as OnDblClickDataPoint.
        /// </summary>
        public virtual void OnClickDataPoint(int channelIndex, int dataIndex)
        {
            IiPlotXEvents_OnClickDataPointEvent e = 
                new IiPlotXEvents_OnClickDataPointEvent(channelIndex, dataIndex);
            parent.RaiseOnOnClickDataPoint(parent, e);
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnAfterPrint()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnAfterPrint(parent, e);
        }

        /// <summary>
        /// Same argument-less forwarding as the other no-data notifications.
        /// </summary>
        public virtual void OnBeforePrint()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnBeforePrint(parent, e);
        }

        /// <summary>
        /// The numeric value goes out only. The label is a ref string that seeds e.aLabel and is
        /// replaced by e.aLabel after the raise, so a handler can supply the label text for that
        /// value.
        /// </summary>
        public virtual void OnYAxisCustomizeLabel(int index, double value, ref string aLabel)
        {
            IiPlotXEvents_OnYAxisCustomizeLabelEvent e = 
                new IiPlotXEvents_OnYAxisCustomizeLabelEvent(index, value, aLabel);
            parent.RaiseOnOnYAxisCustomizeLabel(parent, e);
            // Written back after handlers have had the event object. With no change, the incoming
            // label returns unchanged.
            aLabel = e.aLabel;
        }

        /// <summary>
        /// Same value-out, label-round-trip handling as the Y-axis variant.
        /// </summary>
        public virtual void OnXAxisCustomizeLabel(int index, double value, ref string aLabel)
        {
            IiPlotXEvents_OnXAxisCustomizeLabelEvent e = 
                new IiPlotXEvents_OnXAxisCustomizeLabelEvent(index, value, aLabel);
            parent.RaiseOnOnXAxisCustomizeLabel(parent, e);
            aLabel = e.aLabel;
        }

        /// <summary>
        /// Single-value change for one axis property: index, oldValue, newValue. Nothing flows
        /// back.
        /// </summary>
        public virtual void OnYAxisMinChange(int index, double oldValue, double newValue)
        {
            IiPlotXEvents_OnYAxisMinChangeEvent e = 
                new IiPlotXEvents_OnYAxisMinChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnYAxisMinChange(parent, e);
        }

        /// <summary>
        /// Same three-value shape as OnYAxisMinChange, raised separately for span.
        /// </summary>
        public virtual void OnYAxisSpanChange(int index, double oldValue, double newValue)
        {
            IiPlotXEvents_OnYAxisSpanChangeEvent e = 
                new IiPlotXEvents_OnYAxisSpanChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnYAxisSpanChange(parent, e);
        }

        /// <summary>
        /// X-axis counterpart, with the same three-value shape.
        /// </summary>
        public virtual void OnXAxisMinChange(int index, double oldValue, double newValue)
        {
            IiPlotXEvents_OnXAxisMinChangeEvent e = 
                new IiPlotXEvents_OnXAxisMinChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnXAxisMinChange(parent, e);
        }

        /// <summary>
        /// X-axis counterpart, with the same three-value shape.
        /// </summary>
        public virtual void OnXAxisSpanChange(int index, double oldValue, double newValue)
        {
            IiPlotXEvents_OnXAxisSpanChangeEvent e = 
                new IiPlotXEvents_OnXAxisSpanChangeEvent(index, oldValue, newValue);
            parent.RaiseOnOnXAxisSpanChange(parent, e);
        }

        /// <summary>
        /// Forwards the index only.
        /// </summary>
        public virtual void OnDataCursorChange(int index)
        {
            IiPlotXEvents_OnDataCursorChangeEvent e = 
                new IiPlotXEvents_OnDataCursorChangeEvent(index);
            parent.RaiseOnOnDataCursorChange(parent, e);
        }

        /// <summary>
        /// The control-level mouse events carry no element index. The argument order is button,
        /// shift, x, y.
        /// </summary>
        public virtual void OnMouseUp(short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseUpEvent e = 
                new IiPlotXEvents_OnMouseUpEvent(button, shift, x, y);
            parent.RaiseOnOnMouseUp(parent, e);
        }

        /// <summary>
        /// Has no button argument, matching the element-level MouseMove methods. The order is
        /// shift, x, y.
        /// </summary>
        public virtual void OnMouseMove(short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseMoveEvent e = 
                new IiPlotXEvents_OnMouseMoveEvent(shift, x, y);
            parent.RaiseOnOnMouseMove(parent, e);
        }

        /// <summary>
        /// Same button, shift, x, y order as OnMouseUp.
        /// </summary>
        public virtual void OnMouseDown(short button, short shift, int x, int y)
        {
            IiPlotXEvents_OnMouseDownEvent e = 
                new IiPlotXEvents_OnMouseDownEvent(button, shift, x, y);
            parent.RaiseOnOnMouseDown(parent, e);
        }

        /// <summary>
        /// Argument-less, like the other no-data notifications.
        /// </summary>
        public virtual void OnDblClick()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnDblClick(parent, e);
        }

        /// <summary>
        /// Argument-less, like the other no-data notifications.
        /// </summary>
        public virtual void OnClick()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOnClick(parent, e);
        }
    }
}
