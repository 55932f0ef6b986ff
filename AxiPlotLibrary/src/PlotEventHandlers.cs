/*
 * Declares delegate types for subscribing to events from three groups: a plot set and an XY plot
 * set of ninety-three delegates each, listed in the same order with the same event names, and a
 * scope set of six that covers only key and mouse input. Every delegate returns void and takes the
 * sending object plus an event object whose type belongs to that one event. Nothing here holds
 * state. Each delegate is a separate type, so an instance of one cannot be assigned to another
 * even when the two parameter lists have the same shape; a method or lambda has to be converted to
 * each delegate on its own.
 */
namespace AxiPlotLibrary 

{ 
	// IiPlotX 

	// 
	// IiPlotX Event Wrappers 
	// 
	public delegate void IiPlotXEvents_OnAnnotationCoordinatesChangeEventHandler(object sender, IiPlotXEvents_OnAnnotationCoordinatesChangeEvent e); 
	/// <summary>
	/// Pairs with the delegate above: both name the annotation coordinates event, one plain and one
	/// marked Finished, and each has its own event type. A subscriber that wants both must attach a
	/// handler to each, since nothing in these declarations links the two.
	/// </summary>
	public delegate void IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler(object sender, IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent e); 
	/// <summary>
	/// The three Before delegates, for data cursor update, toolbar button click and zoom box, are
	/// types of their own. Attaching to BeforeToolBarButtonClick does not attach to the
	/// ToolBarButtonClick delegate further down, or the other way round.
	/// </summary>
	public delegate void IiPlotXEvents_OnBeforeDataCursorUpdateEventHandler(object sender, IiPlotXEvents_OnBeforeDataCursorUpdateEvent e); 
	/// <summary>
	/// Every delegate here returns void, so a handler has no return value to pass back; whatever it
	/// reports can only go through the event object, as far as that type allows. When several
	/// handlers are combined on one delegate instance, they run in the order they were added, and
	/// an exception from one stops those after it.
	/// </summary>
	public delegate void IiPlotXEvents_OnBeforeToolBarButtonClickEventHandler(object sender, IiPlotXEvents_OnBeforeToolBarButtonClickEvent e); 
	public delegate void IiPlotXEvents_OnBeforeZoomBoxEventHandler(object sender, IiPlotXEvents_OnBeforeZoomBoxEvent e); 
	/// <summary>
	/// Click, DblClick, GotFocus, LostFocus, MouseDown, MouseMove, MouseUp and PopupMenu each form
	/// a family with one delegate per plot element, such as annotation, channel, data cursor,
	/// legend or an axis. Reacting to one action on every element therefore takes one subscription
	/// per delegate in that family.
	/// </summary>
	public delegate void IiPlotXEvents_OnClickAnnotationEventHandler(object sender, IiPlotXEvents_OnClickAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnClickChannelEventHandler(object sender, IiPlotXEvents_OnClickChannelEvent e); 
	public delegate void IiPlotXEvents_OnClickDataCursorEventHandler(object sender, IiPlotXEvents_OnClickDataCursorEvent e); 
	/// <summary>
	/// DataPoint appears only in the Click and DblClick families. A mouse down, move, up, focus or
	/// popup on a data point has no delegate of its own in this set.
	/// </summary>
	public delegate void IiPlotXEvents_OnClickDataPointEventHandler(object sender, IiPlotXEvents_OnClickDataPointEvent e); 
	public delegate void IiPlotXEvents_OnClickDataViewEventHandler(object sender, IiPlotXEvents_OnClickDataViewEvent e); 
	public delegate void IiPlotXEvents_OnClickLegendEventHandler(object sender, IiPlotXEvents_OnClickLegendEvent e); 
	public delegate void IiPlotXEvents_OnClickLimitEventHandler(object sender, IiPlotXEvents_OnClickLimitEvent e); 
	public delegate void IiPlotXEvents_OnClickXAxisEventHandler(object sender, IiPlotXEvents_OnClickXAxisEvent e); 
	public delegate void IiPlotXEvents_OnClickYAxisEventHandler(object sender, IiPlotXEvents_OnClickYAxisEvent e); 
	/// <summary>
	/// DataCursorChange and DataCursorCustomizeHint stand apart from the data cursor entries in the
	/// click, focus, mouse and popup families. Code that must see every data cursor interaction
	/// attaches to each of those delegates as well.
	/// </summary>
	public delegate void IiPlotXEvents_OnDataCursorChangeEventHandler(object sender, IiPlotXEvents_OnDataCursorChangeEvent e); 
	/// <summary>
	/// The CustomizeHint name recurs for the data cursor, toolbar, X axis and Y axis, and
	/// CustomizeLabel recurs for both axes. Each is its own delegate with its own event type, and
	/// sharing a name does not make the event objects share members.
	/// </summary>
	public delegate void IiPlotXEvents_OnDataCursorCustomizeHintEventHandler(object sender, IiPlotXEvents_OnDataCursorCustomizeHintEvent e); 
	public delegate void IiPlotXEvents_OnDblClickAnnotationEventHandler(object sender, IiPlotXEvents_OnDblClickAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnDblClickChannelEventHandler(object sender, IiPlotXEvents_OnDblClickChannelEvent e); 
	public delegate void IiPlotXEvents_OnDblClickDataCursorEventHandler(object sender, IiPlotXEvents_OnDblClickDataCursorEvent e); 
	public delegate void IiPlotXEvents_OnDblClickDataPointEventHandler(object sender, IiPlotXEvents_OnDblClickDataPointEvent e); 
	public delegate void IiPlotXEvents_OnDblClickDataViewEventHandler(object sender, IiPlotXEvents_OnDblClickDataViewEvent e); 
	public delegate void IiPlotXEvents_OnDblClickLegendEventHandler(object sender, IiPlotXEvents_OnDblClickLegendEvent e); 
	public delegate void IiPlotXEvents_OnDblClickLimitEventHandler(object sender, IiPlotXEvents_OnDblClickLimitEvent e); 
	public delegate void IiPlotXEvents_OnDblClickXAxisEventHandler(object sender, IiPlotXEvents_OnDblClickXAxisEvent e); 
	public delegate void IiPlotXEvents_OnDblClickYAxisEventHandler(object sender, IiPlotXEvents_OnDblClickYAxisEvent e); 
	/// <summary>
	/// GotFocus and LostFocus list the same seven elements in the same order, annotation through Y
	/// axis, with no limit or data point entry. So each GotFocus delegate has exactly one LostFocus
	/// counterpart for the same element.
	/// </summary>
	public delegate void IiPlotXEvents_OnGotFocusAnnotationEventHandler(object sender, IiPlotXEvents_OnGotFocusAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnGotFocusChannelEventHandler(object sender, IiPlotXEvents_OnGotFocusChannelEvent e); 
	public delegate void IiPlotXEvents_OnGotFocusDataCursorEventHandler(object sender, IiPlotXEvents_OnGotFocusDataCursorEvent e); 
	public delegate void IiPlotXEvents_OnGotFocusDataViewEventHandler(object sender, IiPlotXEvents_OnGotFocusDataViewEvent e); 
	public delegate void IiPlotXEvents_OnGotFocusLegendEventHandler(object sender, IiPlotXEvents_OnGotFocusLegendEvent e); 
	public delegate void IiPlotXEvents_OnGotFocusXAxisEventHandler(object sender, IiPlotXEvents_OnGotFocusXAxisEvent e); 
	public delegate void IiPlotXEvents_OnGotFocusYAxisEventHandler(object sender, IiPlotXEvents_OnGotFocusYAxisEvent e); 
	/// <summary>
	/// The key delegates KeyDown, KeyPress and KeyUp name no element. The same three names reappear
	/// in the XY and scope sets, each time with delegate and event types of their own.
	/// </summary>
	public delegate void IiPlotXEvents_OnKeyDownEventHandler(object sender, IiPlotXEvents_OnKeyDownEvent e); 
	public delegate void IiPlotXEvents_OnKeyPressEventHandler(object sender, IiPlotXEvents_OnKeyPressEvent e); 
	public delegate void IiPlotXEvents_OnKeyUpEventHandler(object sender, IiPlotXEvents_OnKeyUpEvent e); 
	/// <summary>
	/// The two limit line position delegates are numbered 1 and 2 and take different event types,
	/// so following both lines takes two subscriptions. The Limit entries in the click, mouse and
	/// popup families carry no such number.
	/// </summary>
	public delegate void IiPlotXEvents_OnLimitLine1PositionChangeEventHandler(object sender, IiPlotXEvents_OnLimitLine1PositionChangeEvent e); 
	public delegate void IiPlotXEvents_OnLimitLine2PositionChangeEventHandler(object sender, IiPlotXEvents_OnLimitLine2PositionChangeEvent e); 
	public delegate void IiPlotXEvents_OnLostFocusAnnotationEventHandler(object sender, IiPlotXEvents_OnLostFocusAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnLostFocusChannelEventHandler(object sender, IiPlotXEvents_OnLostFocusChannelEvent e); 
	public delegate void IiPlotXEvents_OnLostFocusDataCursorEventHandler(object sender, IiPlotXEvents_OnLostFocusDataCursorEvent e); 
	public delegate void IiPlotXEvents_OnLostFocusDataViewEventHandler(object sender, IiPlotXEvents_OnLostFocusDataViewEvent e); 
	public delegate void IiPlotXEvents_OnLostFocusLegendEventHandler(object sender, IiPlotXEvents_OnLostFocusLegendEvent e); 
	public delegate void IiPlotXEvents_OnLostFocusXAxisEventHandler(object sender, IiPlotXEvents_OnLostFocusXAxisEvent e); 
	public delegate void IiPlotXEvents_OnLostFocusYAxisEventHandler(object sender, IiPlotXEvents_OnLostFocusYAxisEvent e); 
	/// <summary>
	/// Each mouse family holds eight per-element delegates plus one that names no element, such as
	/// OnMouseDown a few entries below. These are separate types, so subscribing to the
	/// element-free delegate does not attach to any per-element one.
	/// </summary>
	public delegate void IiPlotXEvents_OnMouseDownAnnotationEventHandler(object sender, IiPlotXEvents_OnMouseDownAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownChannelEventHandler(object sender, IiPlotXEvents_OnMouseDownChannelEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownDataCursorEventHandler(object sender, IiPlotXEvents_OnMouseDownDataCursorEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownDataViewEventHandler(object sender, IiPlotXEvents_OnMouseDownDataViewEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownEventHandler(object sender, IiPlotXEvents_OnMouseDownEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownLegendEventHandler(object sender, IiPlotXEvents_OnMouseDownLegendEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownLimitEventHandler(object sender, IiPlotXEvents_OnMouseDownLimitEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownXAxisEventHandler(object sender, IiPlotXEvents_OnMouseDownXAxisEvent e); 
	public delegate void IiPlotXEvents_OnMouseDownYAxisEventHandler(object sender, IiPlotXEvents_OnMouseDownYAxisEvent e); 
	/// <summary>
	/// MouseMove lists the same nine entries as MouseDown and MouseUp, in the same order. This
	/// keeps the three mouse families parallel entry by entry.
	/// </summary>
	public delegate void IiPlotXEvents_OnMouseMoveAnnotationEventHandler(object sender, IiPlotXEvents_OnMouseMoveAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveChannelEventHandler(object sender, IiPlotXEvents_OnMouseMoveChannelEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveDataCursorEventHandler(object sender, IiPlotXEvents_OnMouseMoveDataCursorEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveDataViewEventHandler(object sender, IiPlotXEvents_OnMouseMoveDataViewEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveEventHandler(object sender, IiPlotXEvents_OnMouseMoveEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveLegendEventHandler(object sender, IiPlotXEvents_OnMouseMoveLegendEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveLimitEventHandler(object sender, IiPlotXEvents_OnMouseMoveLimitEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveXAxisEventHandler(object sender, IiPlotXEvents_OnMouseMoveXAxisEvent e); 
	public delegate void IiPlotXEvents_OnMouseMoveYAxisEventHandler(object sender, IiPlotXEvents_OnMouseMoveYAxisEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpAnnotationEventHandler(object sender, IiPlotXEvents_OnMouseUpAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpChannelEventHandler(object sender, IiPlotXEvents_OnMouseUpChannelEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpDataCursorEventHandler(object sender, IiPlotXEvents_OnMouseUpDataCursorEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpDataViewEventHandler(object sender, IiPlotXEvents_OnMouseUpDataViewEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpEventHandler(object sender, IiPlotXEvents_OnMouseUpEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpLegendEventHandler(object sender, IiPlotXEvents_OnMouseUpLegendEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpLimitEventHandler(object sender, IiPlotXEvents_OnMouseUpLimitEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpXAxisEventHandler(object sender, IiPlotXEvents_OnMouseUpXAxisEvent e); 
	public delegate void IiPlotXEvents_OnMouseUpYAxisEventHandler(object sender, IiPlotXEvents_OnMouseUpYAxisEvent e); 
	/// <summary>
	/// PopupMenu has eight per-element delegates and, unlike the mouse families, no entry that
	/// names no element.
	/// </summary>
	public delegate void IiPlotXEvents_OnPopupMenuAnnotationEventHandler(object sender, IiPlotXEvents_OnPopupMenuAnnotationEvent e); 
	public delegate void IiPlotXEvents_OnPopupMenuChannelEventHandler(object sender, IiPlotXEvents_OnPopupMenuChannelEvent e); 
	public delegate void IiPlotXEvents_OnPopupMenuDataCursorEventHandler(object sender, IiPlotXEvents_OnPopupMenuDataCursorEvent e); 
	public delegate void IiPlotXEvents_OnPopupMenuDataViewEventHandler(object sender, IiPlotXEvents_OnPopupMenuDataViewEvent e); 
	public delegate void IiPlotXEvents_OnPopupMenuLegendEventHandler(object sender, IiPlotXEvents_OnPopupMenuLegendEvent e); 
	public delegate void IiPlotXEvents_OnPopupMenuLimitEventHandler(object sender, IiPlotXEvents_OnPopupMenuLimitEvent e); 
	public delegate void IiPlotXEvents_OnPopupMenuXAxisEventHandler(object sender, IiPlotXEvents_OnPopupMenuXAxisEvent e); 
	public delegate void IiPlotXEvents_OnPopupMenuYAxisEventHandler(object sender, IiPlotXEvents_OnPopupMenuYAxisEvent e); 
	/// <summary>
	/// ToolBarButtonClick and ToolBarCustomizeHint, together with BeforeToolBarButtonClick higher
	/// up, are the only toolbar delegates in this set. All three are distinct types.
	/// </summary>
	public delegate void IiPlotXEvents_OnToolBarButtonClickEventHandler(object sender, IiPlotXEvents_OnToolBarButtonClickEvent e); 
	public delegate void IiPlotXEvents_OnToolBarCustomizeHintEventHandler(object sender, IiPlotXEvents_OnToolBarCustomizeHintEvent e); 
	public delegate void IiPlotXEvents_OnXAxisCustomizeHintEventHandler(object sender, IiPlotXEvents_OnXAxisCustomizeHintEvent e); 
	public delegate void IiPlotXEvents_OnXAxisCustomizeLabelEventHandler(object sender, IiPlotXEvents_OnXAxisCustomizeLabelEvent e); 
	/// <summary>
	/// Each axis has a CustomizeHint and a CustomizeLabel delegate, followed by MinChange,
	/// MinSpanChange, MinSpanChangeFinished and SpanChange. X and Y follow the same order, so an
	/// entry added to one axis group leaves the two out of step unless the other gets it too.
	/// </summary>
	public delegate void IiPlotXEvents_OnXAxisMinChangeEventHandler(object sender, IiPlotXEvents_OnXAxisMinChangeEvent e); 
	public delegate void IiPlotXEvents_OnXAxisMinSpanChangeEventHandler(object sender, IiPlotXEvents_OnXAxisMinSpanChangeEvent e); 
	/// <summary>
	/// Finished appears only for annotation coordinates and the two axis MinSpanChange delegates.
	/// MinChange and SpanChange have no Finished counterpart in this set.
	/// </summary>
	public delegate void IiPlotXEvents_OnXAxisMinSpanChangeFinishedEventHandler(object sender, IiPlotXEvents_OnXAxisMinSpanChangeFinishedEvent e); 
	public delegate void IiPlotXEvents_OnXAxisSpanChangeEventHandler(object sender, IiPlotXEvents_OnXAxisSpanChangeEvent e); 
	public delegate void IiPlotXEvents_OnYAxisCustomizeHintEventHandler(object sender, IiPlotXEvents_OnYAxisCustomizeHintEvent e); 
	public delegate void IiPlotXEvents_OnYAxisCustomizeLabelEventHandler(object sender, IiPlotXEvents_OnYAxisCustomizeLabelEvent e); 
	public delegate void IiPlotXEvents_OnYAxisMinChangeEventHandler(object sender, IiPlotXEvents_OnYAxisMinChangeEvent e); 
	public delegate void IiPlotXEvents_OnYAxisMinSpanChangeEventHandler(object sender, IiPlotXEvents_OnYAxisMinSpanChangeEvent e); 
	public delegate void IiPlotXEvents_OnYAxisMinSpanChangeFinishedEventHandler(object sender, IiPlotXEvents_OnYAxisMinSpanChangeFinishedEvent e); 
	public delegate void IiPlotXEvents_OnYAxisSpanChangeEventHandler(object sender, IiPlotXEvents_OnYAxisSpanChangeEvent e); 


	// IiXYPlotX 

	// 
	// IiXYPlotX Event Wrappers 
	// 
	public delegate void IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler(object sender, IiXYPlotXEvents_OnAnnotationCoordinatesChangeEvent e); 
	/// <summary>
	/// The XY plot set is not the plain plot set. Code that switches a form from one control kind
	/// to the other must rebind its handlers. Their event types are distinct, so a handler written
	/// for one set will not bind to the other unless its second parameter is declared as a base
	/// type both share.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler(object sender, IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent e); 
	/// <summary>
	/// From the first XY delegate to the last, this list repeats the plot list above entry for
	/// entry and in the same order. The only difference is the IiXYPlotXEvents prefix on both the
	/// delegate and the event type. The two lists stay matched one to one only as long as every
	/// addition or removal is made in both.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler(object sender, IiXYPlotXEvents_OnBeforeDataCursorUpdateEvent e); 
	public delegate void IiXYPlotXEvents_OnBeforeToolBarButtonClickEventHandler(object sender, IiXYPlotXEvents_OnBeforeToolBarButtonClickEvent e); 
	public delegate void IiXYPlotXEvents_OnBeforeZoomBoxEventHandler(object sender, IiXYPlotXEvents_OnBeforeZoomBoxEvent e); 
	public delegate void IiXYPlotXEvents_OnClickAnnotationEventHandler(object sender, IiXYPlotXEvents_OnClickAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnClickChannelEventHandler(object sender, IiXYPlotXEvents_OnClickChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnClickDataCursorEventHandler(object sender, IiXYPlotXEvents_OnClickDataCursorEvent e); 
	/// <summary>
	/// As in the plot set, DataPoint appears only in the click and double-click entries of the XY
	/// set.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnClickDataPointEventHandler(object sender, IiXYPlotXEvents_OnClickDataPointEvent e); 
	public delegate void IiXYPlotXEvents_OnClickDataViewEventHandler(object sender, IiXYPlotXEvents_OnClickDataViewEvent e); 
	public delegate void IiXYPlotXEvents_OnClickLegendEventHandler(object sender, IiXYPlotXEvents_OnClickLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnClickLimitEventHandler(object sender, IiXYPlotXEvents_OnClickLimitEvent e); 
	public delegate void IiXYPlotXEvents_OnClickXAxisEventHandler(object sender, IiXYPlotXEvents_OnClickXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnClickYAxisEventHandler(object sender, IiXYPlotXEvents_OnClickYAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnDataCursorChangeEventHandler(object sender, IiXYPlotXEvents_OnDataCursorChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler(object sender, IiXYPlotXEvents_OnDataCursorCustomizeHintEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickAnnotationEventHandler(object sender, IiXYPlotXEvents_OnDblClickAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickChannelEventHandler(object sender, IiXYPlotXEvents_OnDblClickChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickDataCursorEventHandler(object sender, IiXYPlotXEvents_OnDblClickDataCursorEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickDataPointEventHandler(object sender, IiXYPlotXEvents_OnDblClickDataPointEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickDataViewEventHandler(object sender, IiXYPlotXEvents_OnDblClickDataViewEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickLegendEventHandler(object sender, IiXYPlotXEvents_OnDblClickLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickLimitEventHandler(object sender, IiXYPlotXEvents_OnDblClickLimitEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickXAxisEventHandler(object sender, IiXYPlotXEvents_OnDblClickXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnDblClickYAxisEventHandler(object sender, IiXYPlotXEvents_OnDblClickYAxisEvent e); 
	/// <summary>
	/// The XY focus delegates cover the same seven elements as the plot set's, again without limit
	/// or data point entries.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnGotFocusAnnotationEventHandler(object sender, IiXYPlotXEvents_OnGotFocusAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnGotFocusChannelEventHandler(object sender, IiXYPlotXEvents_OnGotFocusChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnGotFocusDataCursorEventHandler(object sender, IiXYPlotXEvents_OnGotFocusDataCursorEvent e); 
	public delegate void IiXYPlotXEvents_OnGotFocusDataViewEventHandler(object sender, IiXYPlotXEvents_OnGotFocusDataViewEvent e); 
	public delegate void IiXYPlotXEvents_OnGotFocusLegendEventHandler(object sender, IiXYPlotXEvents_OnGotFocusLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnGotFocusXAxisEventHandler(object sender, IiXYPlotXEvents_OnGotFocusXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnGotFocusYAxisEventHandler(object sender, IiXYPlotXEvents_OnGotFocusYAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnKeyDownEventHandler(object sender, IiXYPlotXEvents_OnKeyDownEvent e); 
	public delegate void IiXYPlotXEvents_OnKeyPressEventHandler(object sender, IiXYPlotXEvents_OnKeyPressEvent e); 
	public delegate void IiXYPlotXEvents_OnKeyUpEventHandler(object sender, IiXYPlotXEvents_OnKeyUpEvent e); 
	/// <summary>
	/// The XY set also keeps two numbered limit line position delegates, each with its own event
	/// type.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler(object sender, IiXYPlotXEvents_OnLimitLine1PositionChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler(object sender, IiXYPlotXEvents_OnLimitLine2PositionChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnLostFocusAnnotationEventHandler(object sender, IiXYPlotXEvents_OnLostFocusAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnLostFocusChannelEventHandler(object sender, IiXYPlotXEvents_OnLostFocusChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnLostFocusDataCursorEventHandler(object sender, IiXYPlotXEvents_OnLostFocusDataCursorEvent e); 
	public delegate void IiXYPlotXEvents_OnLostFocusDataViewEventHandler(object sender, IiXYPlotXEvents_OnLostFocusDataViewEvent e); 
	public delegate void IiXYPlotXEvents_OnLostFocusLegendEventHandler(object sender, IiXYPlotXEvents_OnLostFocusLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnLostFocusXAxisEventHandler(object sender, IiXYPlotXEvents_OnLostFocusXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnLostFocusYAxisEventHandler(object sender, IiXYPlotXEvents_OnLostFocusYAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownAnnotationEventHandler(object sender, IiXYPlotXEvents_OnMouseDownAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownChannelEventHandler(object sender, IiXYPlotXEvents_OnMouseDownChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownDataCursorEventHandler(object sender, IiXYPlotXEvents_OnMouseDownDataCursorEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownDataViewEventHandler(object sender, IiXYPlotXEvents_OnMouseDownDataViewEvent e); 
	/// <summary>
	/// Element-free OnMouseDown, OnMouseMove and OnMouseUp delegates exist here as well, beside the
	/// per-element entries of each mouse family.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnMouseDownEventHandler(object sender, IiXYPlotXEvents_OnMouseDownEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownLegendEventHandler(object sender, IiXYPlotXEvents_OnMouseDownLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownLimitEventHandler(object sender, IiXYPlotXEvents_OnMouseDownLimitEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownXAxisEventHandler(object sender, IiXYPlotXEvents_OnMouseDownXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseDownYAxisEventHandler(object sender, IiXYPlotXEvents_OnMouseDownYAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveChannelEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveDataCursorEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveDataViewEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveDataViewEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveLegendEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveLimitEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveLimitEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveXAxisEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseMoveYAxisEventHandler(object sender, IiXYPlotXEvents_OnMouseMoveYAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpAnnotationEventHandler(object sender, IiXYPlotXEvents_OnMouseUpAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpChannelEventHandler(object sender, IiXYPlotXEvents_OnMouseUpChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpDataCursorEventHandler(object sender, IiXYPlotXEvents_OnMouseUpDataCursorEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpDataViewEventHandler(object sender, IiXYPlotXEvents_OnMouseUpDataViewEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpEventHandler(object sender, IiXYPlotXEvents_OnMouseUpEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpLegendEventHandler(object sender, IiXYPlotXEvents_OnMouseUpLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpLimitEventHandler(object sender, IiXYPlotXEvents_OnMouseUpLimitEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpXAxisEventHandler(object sender, IiXYPlotXEvents_OnMouseUpXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnMouseUpYAxisEventHandler(object sender, IiXYPlotXEvents_OnMouseUpYAxisEvent e); 
	/// <summary>
	/// PopupMenu in the XY set likewise has eight per-element delegates and no element-free one.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuAnnotationEvent e); 
	public delegate void IiXYPlotXEvents_OnPopupMenuChannelEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuChannelEvent e); 
	public delegate void IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuDataCursorEvent e); 
	public delegate void IiXYPlotXEvents_OnPopupMenuDataViewEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuDataViewEvent e); 
	public delegate void IiXYPlotXEvents_OnPopupMenuLegendEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuLegendEvent e); 
	public delegate void IiXYPlotXEvents_OnPopupMenuLimitEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuLimitEvent e); 
	public delegate void IiXYPlotXEvents_OnPopupMenuXAxisEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuXAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnPopupMenuYAxisEventHandler(object sender, IiXYPlotXEvents_OnPopupMenuYAxisEvent e); 
	public delegate void IiXYPlotXEvents_OnToolBarButtonClickEventHandler(object sender, IiXYPlotXEvents_OnToolBarButtonClickEvent e); 
	public delegate void IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler(object sender, IiXYPlotXEvents_OnToolBarCustomizeHintEvent e); 
	public delegate void IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler(object sender, IiXYPlotXEvents_OnXAxisCustomizeHintEvent e); 
	public delegate void IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler(object sender, IiXYPlotXEvents_OnXAxisCustomizeLabelEvent e); 
	/// <summary>
	/// The XY axis delegates match the plot set's per-axis order, with a Finished entry only after
	/// MinSpanChange.
	/// </summary>
	public delegate void IiXYPlotXEvents_OnXAxisMinChangeEventHandler(object sender, IiXYPlotXEvents_OnXAxisMinChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler(object sender, IiXYPlotXEvents_OnXAxisMinSpanChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEventHandler(object sender, IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEvent e); 
	public delegate void IiXYPlotXEvents_OnXAxisSpanChangeEventHandler(object sender, IiXYPlotXEvents_OnXAxisSpanChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler(object sender, IiXYPlotXEvents_OnYAxisCustomizeHintEvent e); 
	public delegate void IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler(object sender, IiXYPlotXEvents_OnYAxisCustomizeLabelEvent e); 
	public delegate void IiXYPlotXEvents_OnYAxisMinChangeEventHandler(object sender, IiXYPlotXEvents_OnYAxisMinChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler(object sender, IiXYPlotXEvents_OnYAxisMinSpanChangeEvent e); 
	public delegate void IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEventHandler(object sender, IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEvent e); 
	public delegate void IiXYPlotXEvents_OnYAxisSpanChangeEventHandler(object sender, IiXYPlotXEvents_OnYAxisSpanChangeEvent e); 

	// IiScopeX 

	// 
	// IiScopeX Event Wrappers 
	// 
	public delegate void IiScopeXEvents_OnKeyDownEventHandler(object sender, IiScopeXEvents_OnKeyDownEvent e); 
	/// <summary>
	/// The scope set holds only the three key delegates and the three element-free mouse delegates,
	/// each taking an IiScopeXEvents event type. It has no element, axis, toolbar, cursor or limit
	/// delegates, and the plot and XY delegates for key or mouse events cannot be assigned to these
	/// types.
	/// </summary>
	public delegate void IiScopeXEvents_OnKeyPressEventHandler(object sender, IiScopeXEvents_OnKeyPressEvent e); 
	public delegate void IiScopeXEvents_OnKeyUpEventHandler(object sender, IiScopeXEvents_OnKeyUpEvent e); 
	/// <summary>
	/// Mouse down, move and up complete the scope list. With no per-element variants in this set,
	/// each mouse action has exactly one delegate.
	/// </summary>
	public delegate void IiScopeXEvents_OnMouseDownEventHandler(object sender, IiScopeXEvents_OnMouseDownEvent e); 
	public delegate void IiScopeXEvents_OnMouseMoveEventHandler(object sender, IiScopeXEvents_OnMouseMoveEvent e); 
	public delegate void IiScopeXEvents_OnMouseUpEventHandler(object sender, IiScopeXEvents_OnMouseUpEvent e); 
} 
