/*
 * Wraps a hosted ActiveX XY plot control in a Windows Forms AxHost so that .NET code can place it
 * on a form and drive it like a Control. AxHost runs the lifecycle: it creates the control from
 * the class id given to the base constructor, calls AttachInterfaces to cast the object to
 * IiXYPlotX and store it in ocx, and calls CreateSink to advise a multicaster object on the
 * IiXYPlotXEvents connection point; DetachSink later disconnects through the saved cookie. Each
 * property and method checks ocx and forwards to the matching interface member, converting only
 * colors, fonts and pictures. Events go the other way: internal RaiseOnOn methods invoke delegate
 * fields that synchronized add and remove accessors maintain.
 */
namespace AxiPlotLibrary
{
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    ///iPlotLibrary iXYPlotX Object
    ///</summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Auto, CharSet = System.Runtime.InteropServices.CharSet.Ansi)]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEventAttribute("OnClick")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{d1cae8f4-6dff-4187-b1b8-ddcf91f98a8a}")]
    public class AxiXYPlotX : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed interface of the hosted control. It is null until AttachInterfaces has cast the
        /// object from GetOcx, and it stays null if that cast throws. Every property and method
        /// below checks it first and throws AxHost.InvalidActiveXStateException, not a
        /// NullReferenceException, so any member touched before the control exists fails with that
        /// exception.
        /// </summary>
        private iPlotLibrary.IiXYPlotX ocx;
        
        /// <summary>
        /// Sink object handed to the connection point in CreateSink. It is built with a reference
        /// to this wrapper, and each CreateSink call replaces it with a new one.
        /// </summary>
        private AxiXYPlotXEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection-point cookie from CreateSink, used by DetachSink to disconnect. If the
        /// connection fails in CreateSink, it keeps its previous value, which is null on the first
        /// call.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        #region Event Multicast adapter

        /// <summary>
        /// Backing delegate fields for the public events. Each one is null while no handler is
        /// attached. The add and remove accessors below change these fields, and the matching Raise
        /// method reads them.
        /// </summary>
        private IiXYPlotXEvents_OnBeforeToolBarButtonClickEventHandler onBeforeToolBarButtonClick;

        /// <summary>
        /// Holds the OnYAxisMinSpanChangeFinished handlers. The naming runs the same way
        /// throughout: field onX, event OnX, and raise method RaiseOnOnX with a doubled prefix, so
        /// searching for the event name finds all three.
        /// </summary>
        private IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEventHandler onYAxisMinSpanChangeFinished;

        /// <summary>
        /// Holds the OnXAxisMinSpanChangeFinished handlers. It is the X-axis twin of the field
        /// above, and the two are kept apart, so an X-axis subscriber is never called for a Y-axis
        /// notification.
        /// </summary>
        private IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEventHandler onXAxisMinSpanChangeFinished;

        /// <summary>
        /// Events backed by plain System.EventHandler fields pass only EventArgs. The other fields
        /// use delegate types with event-specific argument classes.
        /// </summary>
        private System.EventHandler onAfterPaint;

        /// <summary>
        /// Holds the OnMouseMoveAnnotation handlers. Its delegate takes an
        /// IiXYPlotXEvents_OnMouseMoveAnnotationEvent, so handlers read the event data from that
        /// object and not from EventArgs.
        /// </summary>
        private IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler onMouseMoveAnnotation;

        /// <summary>
        /// Data cursor entry in the mouse-move group. Each object kind has its own field, so one
        /// handler list never receives another kind's moves.
        /// </summary>
        private IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler onMouseMoveDataCursor;

        private IiXYPlotXEvents_OnMouseMoveLimitEventHandler onMouseMoveLimit;

        private IiXYPlotXEvents_OnMouseMoveChannelEventHandler onMouseMoveChannel;

        private IiXYPlotXEvents_OnMouseMoveLegendEventHandler onMouseMoveLegend;

        private IiXYPlotXEvents_OnMouseMoveDataViewEventHandler onMouseMoveDataView;

        private IiXYPlotXEvents_OnMouseMoveYAxisEventHandler onMouseMoveYAxis;

        private IiXYPlotXEvents_OnMouseMoveXAxisEventHandler onMouseMoveXAxis;

        /// <summary>
        /// First of the mouse-up fields. Each object kind has its own field and delegate type:
        /// annotation, data cursor, limit, channel, legend, data view, Y axis and X axis, in the
        /// same order as the mouse-move group above.
        /// </summary>
        private IiXYPlotXEvents_OnMouseUpAnnotationEventHandler onMouseUpAnnotation;

        private IiXYPlotXEvents_OnMouseUpDataCursorEventHandler onMouseUpDataCursor;

        private IiXYPlotXEvents_OnMouseUpLimitEventHandler onMouseUpLimit;

        private IiXYPlotXEvents_OnMouseUpChannelEventHandler onMouseUpChannel;

        private IiXYPlotXEvents_OnMouseUpLegendEventHandler onMouseUpLegend;

        private IiXYPlotXEvents_OnMouseUpDataViewEventHandler onMouseUpDataView;

        private IiXYPlotXEvents_OnMouseUpYAxisEventHandler onMouseUpYAxis;

        private IiXYPlotXEvents_OnMouseUpXAxisEventHandler onMouseUpXAxis;

        /// <summary>
        /// First of the mouse-down fields, in the same eight-kind order as the mouse-move and
        /// mouse-up groups.
        /// </summary>
        private IiXYPlotXEvents_OnMouseDownAnnotationEventHandler onMouseDownAnnotation;

        private IiXYPlotXEvents_OnMouseDownDataCursorEventHandler onMouseDownDataCursor;

        private IiXYPlotXEvents_OnMouseDownLimitEventHandler onMouseDownLimit;

        private IiXYPlotXEvents_OnMouseDownChannelEventHandler onMouseDownChannel;

        private IiXYPlotXEvents_OnMouseDownLegendEventHandler onMouseDownLegend;

        private IiXYPlotXEvents_OnMouseDownDataViewEventHandler onMouseDownDataView;

        private IiXYPlotXEvents_OnMouseDownYAxisEventHandler onMouseDownYAxis;

        private IiXYPlotXEvents_OnMouseDownXAxisEventHandler onMouseDownXAxis;

        /// <summary>
        /// Holds the OnToolBarButtonClick handlers. It is separate from onBeforeToolBarButtonClick
        /// at the top of the region, and the two events use different delegate and argument types.
        /// </summary>
        private IiXYPlotXEvents_OnToolBarButtonClickEventHandler onToolBarButtonClick;

        /// <summary>
        /// Holds the OnToolBarCustomizeHint handlers. Together with the Y-axis and X-axis hint
        /// fields that follow, it makes up most of the customize-hint group; the data-cursor hint
        /// field comes later.
        /// </summary>
        private IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler onToolBarCustomizeHint;

        private IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler onYAxisCustomizeHint;

        private IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler onXAxisCustomizeHint;

        /// <summary>
        /// Holds the OnBeforeDataCursorUpdate handlers. It is a different field from
        /// onDataCursorChange further down, so the two events have separate subscriber lists.
        /// </summary>
        private IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler onBeforeDataCursorUpdate;

        /// <summary>
        /// Starts a run of five plain System.EventHandler fields for editor, data and property-save
        /// notifications. Their raise methods pass only EventArgs.
        /// </summary>
        private System.EventHandler onAfterCloseEditor;

        private System.EventHandler onAfterOpenEditor;

        private System.EventHandler onAfterSaveData;

        private System.EventHandler onAfterLoadData;

        private System.EventHandler onAfterSaveProperties;

        /// <summary>
        /// Holds the OnYAxisMinSpanChange handlers. onYAxisMinSpanChangeFinished near the top is a
        /// separate field, so subscribing to one event does not subscribe to the other.
        /// </summary>
        private IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler onYAxisMinSpanChange;

        private IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler onXAxisMinSpanChange;

        /// <summary>
        /// First of nine double-click fields with object-specific delegates. A double-click on the
        /// control as a whole uses the plain onDblClick field near the end instead.
        /// </summary>
        private IiXYPlotXEvents_OnDblClickAnnotationEventHandler onDblClickAnnotation;

        private IiXYPlotXEvents_OnDblClickDataPointEventHandler onDblClickDataPoint;

        private IiXYPlotXEvents_OnDblClickDataCursorEventHandler onDblClickDataCursor;

        private IiXYPlotXEvents_OnDblClickLimitEventHandler onDblClickLimit;

        private IiXYPlotXEvents_OnDblClickChannelEventHandler onDblClickChannel;

        private IiXYPlotXEvents_OnDblClickLegendEventHandler onDblClickLegend;

        private IiXYPlotXEvents_OnDblClickDataViewEventHandler onDblClickDataView;

        private IiXYPlotXEvents_OnDblClickYAxisEventHandler onDblClickYAxis;

        private IiXYPlotXEvents_OnDblClickXAxisEventHandler onDblClickXAxis;

        /// <summary>
        /// First of seven click fields: data cursor, limit, channel, legend, data view, Y axis and
        /// X axis. Clicks on annotations and data points use onClickAnnotation and onClickDataPoint
        /// further down.
        /// </summary>
        private IiXYPlotXEvents_OnClickDataCursorEventHandler onClickDataCursor;

        private IiXYPlotXEvents_OnClickLimitEventHandler onClickLimit;

        private IiXYPlotXEvents_OnClickChannelEventHandler onClickChannel;

        private IiXYPlotXEvents_OnClickLegendEventHandler onClickLegend;

        private IiXYPlotXEvents_OnClickDataViewEventHandler onClickDataView;

        private IiXYPlotXEvents_OnClickYAxisEventHandler onClickYAxis;

        private IiXYPlotXEvents_OnClickXAxisEventHandler onClickXAxis;

        /// <summary>
        /// Holds the OnDataCursorCustomizeHint handlers. It sits apart from the other
        /// customize-hint fields but follows the same pattern.
        /// </summary>
        private IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler onDataCursorCustomizeHint;

        /// <summary>
        /// First of eight popup-menu fields: limit, annotation, legend, data view, data cursor, Y
        /// axis, X axis and channel.
        /// </summary>
        private IiXYPlotXEvents_OnPopupMenuLimitEventHandler onPopupMenuLimit;

        private IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler onPopupMenuAnnotation;

        private IiXYPlotXEvents_OnPopupMenuLegendEventHandler onPopupMenuLegend;

        private IiXYPlotXEvents_OnPopupMenuDataViewEventHandler onPopupMenuDataView;

        private IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler onPopupMenuDataCursor;

        private IiXYPlotXEvents_OnPopupMenuYAxisEventHandler onPopupMenuYAxis;

        private IiXYPlotXEvents_OnPopupMenuXAxisEventHandler onPopupMenuXAxis;

        private IiXYPlotXEvents_OnPopupMenuChannelEventHandler onPopupMenuChannel;

        /// <summary>
        /// The annotation focus pair is declared here, away from the lost- and got-focus fields for
        /// the other object kinds further down.
        /// </summary>
        private IiXYPlotXEvents_OnLostFocusAnnotationEventHandler onLostFocusAnnotation;

        private IiXYPlotXEvents_OnGotFocusAnnotationEventHandler onGotFocusAnnotation;

        /// <summary>
        /// Holds the OnAnnotationCoordinatesChangeFinished handlers. onAnnotationCoordinatesChange
        /// a few fields below is the separate event without the Finished suffix.
        /// </summary>
        private IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler onAnnotationCoordinatesChangeFinished;

        /// <summary>
        /// Holds the OnKeyUp handlers. The event uses the control's own delegate, not
        /// System.Windows.Forms.KeyEventHandler, so a method written for Control.KeyUp, which takes
        /// KeyEventArgs, cannot be attached here.
        /// </summary>
        private IiXYPlotXEvents_OnKeyUpEventHandler onKeyUp;

        private IiXYPlotXEvents_OnKeyDownEventHandler onKeyDown;

        private IiXYPlotXEvents_OnKeyPressEventHandler onKeyPress;

        private IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler onAnnotationCoordinatesChange;

        /// <summary>
        /// Holds the OnBeforeZoomBox handlers, which receive an
        /// IiXYPlotXEvents_OnBeforeZoomBoxEvent argument.
        /// </summary>
        private IiXYPlotXEvents_OnBeforeZoomBoxEventHandler onBeforeZoomBox;

        /// <summary>
        /// onAfterLoadProperties and the onBeforeLoadProperties field below are plain EventHandler
        /// fields, like onAfterSaveProperties above.
        /// </summary>
        private System.EventHandler onAfterLoadProperties;

        private System.EventHandler onBeforeLoadProperties;

        private IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler onLimitLine2PositionChange;

        private IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler onLimitLine1PositionChange;

        /// <summary>
        /// First of six lost-focus fields, followed by six got-focus fields, for legend, data view,
        /// data cursor, Y axis, X axis and channel in that order.
        /// </summary>
        private IiXYPlotXEvents_OnLostFocusLegendEventHandler onLostFocusLegend;

        private IiXYPlotXEvents_OnLostFocusDataViewEventHandler onLostFocusDataView;

        private IiXYPlotXEvents_OnLostFocusDataCursorEventHandler onLostFocusDataCursor;

        private IiXYPlotXEvents_OnLostFocusYAxisEventHandler onLostFocusYAxis;

        private IiXYPlotXEvents_OnLostFocusXAxisEventHandler onLostFocusXAxis;

        private IiXYPlotXEvents_OnLostFocusChannelEventHandler onLostFocusChannel;

        private IiXYPlotXEvents_OnGotFocusLegendEventHandler onGotFocusLegend;

        private IiXYPlotXEvents_OnGotFocusDataViewEventHandler onGotFocusDataView;

        private IiXYPlotXEvents_OnGotFocusDataCursorEventHandler onGotFocusDataCursor;

        private IiXYPlotXEvents_OnGotFocusYAxisEventHandler onGotFocusYAxis;

        private IiXYPlotXEvents_OnGotFocusXAxisEventHandler onGotFocusXAxis;

        private IiXYPlotXEvents_OnGotFocusChannelEventHandler onGotFocusChannel;

        /// <summary>
        /// Click fields for annotations and data points. They pair with onDblClickAnnotation and
        /// onDblClickDataPoint in the double-click group.
        /// </summary>
        private IiXYPlotXEvents_OnClickAnnotationEventHandler onClickAnnotation;

        private IiXYPlotXEvents_OnClickDataPointEventHandler onClickDataPoint;

        /// <summary>
        /// onAfterPrint and onBeforePrint are plain EventHandler fields, so their handlers get no
        /// print details through the arguments.
        /// </summary>
        private System.EventHandler onAfterPrint;

        private System.EventHandler onBeforePrint;

        /// <summary>
        /// The axis-label fields, one per axis direction, each with its own delegate type.
        /// </summary>
        private IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler onYAxisCustomizeLabel;

        private IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler onXAxisCustomizeLabel;

        /// <summary>
        /// Axis range fields. Minimum and span changes are separate events on each axis, so a
        /// handler that wants both has to subscribe twice.
        /// </summary>
        private IiXYPlotXEvents_OnYAxisMinChangeEventHandler onYAxisMinChange;

        private IiXYPlotXEvents_OnYAxisSpanChangeEventHandler onYAxisSpanChange;

        private IiXYPlotXEvents_OnXAxisMinChangeEventHandler onXAxisMinChange;

        private IiXYPlotXEvents_OnXAxisSpanChangeEventHandler onXAxisSpanChange;

        /// <summary>
        /// Holds the OnDataCursorChange handlers, separate from onBeforeDataCursorUpdate above.
        /// </summary>
        private IiXYPlotXEvents_OnDataCursorChangeEventHandler onDataCursorChange;

        /// <summary>
        /// Mouse fields for the control as a whole, as opposed to the per-object groups above.
        /// Their events hide Control's protected OnMouseUp, OnMouseMove and OnMouseDown methods.
        /// </summary>
        private IiXYPlotXEvents_OnMouseUpEventHandler onMouseUp;

        private IiXYPlotXEvents_OnMouseMoveEventHandler onMouseMove;

        private IiXYPlotXEvents_OnMouseDownEventHandler onMouseDown;

        /// <summary>
        /// Plain EventHandler fields for double-click and click on the control as a whole. OnClick
        /// is the class's DefaultEvent.
        /// </summary>
        private System.EventHandler onDblClick;

        private System.EventHandler onClick;
        #endregion

        /// <summary>
        /// AxHost uses this GUID as the class id when it creates the control. It must match the
        /// ClsidAttribute on this class, because both name the same control.
        /// </summary>
        public AxiXYPlotX() : 
                base("d1cae8f4-6dff-4187-b1b8-ddcf91f98a8a")
        {
            // Registers AboutBox as the handler for AxHost's About verb, so the designer's About
            // command opens the control's own dialog. AboutBox still throws if the control has not
            // been created yet.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }


        #region Properties
        /// <summary>
        /// DesignerSerializationVisibility.Hidden keeps this value out of generated form code, and
        /// Browsable(false) also hides it from the property grid. It can still be read and written
        /// from code at run time. The DispId links this wrapper member to the control member with
        /// that dispatch id, so it must match the control's type library.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        [System.ComponentModel.Browsable(false)]
        public virtual int DataViewZHorz
        {
            // Every read is a fresh call across the interop boundary. The wrapper caches nothing,
            // so the value returned is whatever the control holds at that moment.
            get
            {
                // This null check opens every member of the wrapper; see the comment on the ocx
                // field.
                if ((this.ocx == null))
                {
                    // The ActiveXInvokeKind tells the exception whether a property get, a property
                    // set or a method call was refused.
                    throw new AxHost.InvalidActiveXStateException("DataViewZHorz", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The int comes back exactly as the control reports it, with no range or sign
                // check here.
                return ocx.DataViewZHorz;
            }
            // The value goes straight through in one call, and the wrapper keeps no copy. Reading
            // it back asks the control again.
            set
            {
                // Setters do the same check, so assigning a value before the control exists throws
                // instead of being stored for later.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataViewZHorz", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Any range rule for this value belongs to the control, because the wrapper
                // applies none.
                ocx.DataViewZHorz = value;
            }
        }

        /// <summary>
        /// Like DataViewZHorz, this property is hidden from both the property grid and generated
        /// form code.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [System.ComponentModel.Browsable(false)]
        public virtual int DataViewZVert
        {
            // DataViewZVert and DataViewZHorz are independent ints, each forwarded on its own, so
            // in this wrapper changing one never touches the other.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataViewZVert", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataViewZVert;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataViewZVert", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DataViewZVert = value;
            }
        }

        /// <summary>
        /// This property is Hidden but not marked Browsable(false). It shows in the property grid,
        /// but no generated form code is written for it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual bool XYAxesReverse
        {
            // A plain bool, read from the control on each access.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("XYAxesReverse", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.XYAxesReverse;
            }
            // The wrapper issues no RepaintAll or ReCalcLayout after this change. Whatever redraw
            // follows is up to the control.
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("XYAxesReverse", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.XYAxesReverse = value;
            }
        }

        /// <summary>
        /// The four OuterMargin values are separate ints, and each setter forwards only its own
        /// side. No range check happens here, so zero and negative values reach the control
        /// unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual int OuterMarginLeft
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OuterMarginLeft;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OuterMarginLeft = value;
            }
        }

        /// <summary>
        /// Top side of the outer margin. It is the same int pass-through as OuterMarginLeft and
        /// uses the next DispId in sequence.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual int OuterMarginTop
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OuterMarginTop;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OuterMarginTop = value;
            }
        }

        /// <summary>
        /// Right side of the outer margin, forwarded on its own like the other three sides.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual int OuterMarginRight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OuterMarginRight;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OuterMarginRight = value;
            }
        }

        /// <summary>
        /// Bottom side of the outer margin. Setting all four margins takes four separate calls to
        /// the control, one per setter, so the control sees a partly updated set between them.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual int OuterMarginBottom
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OuterMarginBottom;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OuterMarginBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OuterMarginBottom = value;
            }
        }

        /// <summary>
        /// The type is the control library's TxPrinterOrientation enum, not the one in
        /// System.Drawing.Printing. Values pass through unconverted.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual iPlotLibrary.TxPrinterOrientation PrintOrientation
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintOrientation", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrintOrientation;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintOrientation", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrintOrientation = value;
            }
        }

        /// <summary>
        /// The print margins are doubles, unlike the int OuterMargin values. Each one is forwarded
        /// as is, with no check against the page size.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        public virtual double PrintMarginLeft
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginLeft", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrintMarginLeft;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginLeft", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrintMarginLeft = value;
            }
        }

        /// <summary>
        /// Top print margin, a double forwarded without rounding, unlike the int outer margins.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual double PrintMarginTop
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginTop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrintMarginTop;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginTop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrintMarginTop = value;
            }
        }

        /// <summary>
        /// Right print margin. The wrapper does not compare it with PrintMarginLeft, so left plus
        /// right can be larger than a page without any error raised here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual double PrintMarginRight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginRight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrintMarginRight;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginRight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrintMarginRight = value;
            }
        }

        /// <summary>
        /// Bottom print margin. Setting it starts no print; PrintChart is the only wrapper call
        /// that sends a print request.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual double PrintMarginBottom
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrintMarginBottom;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrintMarginBottom = value;
            }
        }

        /// <summary>
        /// A bool forwarded unchanged. The wrapper never reads it itself, and PrintChart only
        /// forwards the call.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        public virtual bool PrintShowDialog
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintShowDialog", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrintShowDialog;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintShowDialog", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrintShowDialog = value;
            }
        }

        /// <summary>
        /// No range check happens here. Zero, negative or very large frame rates are all passed to
        /// the control unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        public virtual int UpdateFrameRate
        {
            // The int is returned as the control reports it, whatever the AutoFrameRate setting.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UpdateFrameRate", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UpdateFrameRate;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UpdateFrameRate", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UpdateFrameRate = value;
            }
        }

        /// <summary>
        /// ComAliasName records that the interface declares this as a UInt32 OLE color. The getter
        /// converts that value to a Color, and the setter converts back and casts to uint.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color BackGroundColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // An OLE color holds RGB as 0x00BBGGRR, so 0x00563412 comes back as
                // Color.FromArgb(0x12, 0x34, 0x56). A value with the system-color bit set comes
                // back as the matching system color.
                return AxHost.GetColorFromOleColor(ocx.BackGroundColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Alpha is dropped in this conversion. A color set with alpha 128 reads back
                // opaque, and SystemColors values are sent as system-color indexes rather than
                // fixed RGB.
                ocx.BackGroundColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Typed as the control library's TxiBevelStyle enum and forwarded unconverted, so its
        /// values are that enum's and not those of System.Windows.Forms.BorderStyle.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual iPlotLibrary.TxiBevelStyle BorderStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BorderStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BorderStyle = value;
            }
        }

        /// <summary>
        /// Forwarded unchanged; this wrapper does not link it to UpdateFrameRate.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        public virtual bool AutoFrameRate
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoFrameRate", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AutoFrameRate;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AutoFrameRate", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AutoFrameRate = value;
            }
        }

        /// <summary>
        /// Read-only, and fetched from the control on every access. A count cached across AddXAxis
        /// or DeleteXAxis calls can go stale.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual int XAxisCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("XAxisCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.XAxisCount;
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddYAxis, DeleteYAxis or
        /// RemoveAllYAxes.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual int YAxisCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("YAxisCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.YAxisCount;
            }
        }

        /// <summary>
        /// Read-only. It has no setter, so AddLegend, DeleteLegend and RemoveAllLegends are the
        /// wrapper calls that change what it reports.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual int LegendCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LegendCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LegendCount;
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddToolBar, DeleteToolBar or
        /// RemoveAllToolBars.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual int ToolBarCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ToolBarCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ToolBarCount;
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddDataView, DeleteDataView or
        /// RemoveAllDataViews.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual int DataViewCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataViewCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataViewCount;
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. A loop over channels that also deletes channels
        /// should re-read it on each pass.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual int ChannelCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ChannelCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ChannelCount;
            }
        }

        /// <summary>
        /// A bool forwarded as is. HintsPause, HintsHidePause, HintsFont and HintsFontColor are
        /// separate properties, and setting this one does not change them.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual bool HintsShow
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsShow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HintsShow;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsShow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HintsShow = value;
            }
        }

        /// <summary>
        /// Passed as a plain int with no unit conversion or range check.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual int HintsPause
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsPause", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HintsPause;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsPause", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HintsPause = value;
            }
        }

        /// <summary>
        /// Passed as a plain int with no unit conversion or range check, the same as HintsPause.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        public virtual int HintsHidePause
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsHidePause", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HintsHidePause;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsHidePause", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HintsHidePause = value;
            }
        }

        /// <summary>
        /// Setting it sends only this bool. TitleText, TitleMargin and the title font settings are
        /// left alone by the wrapper.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual bool TitleVisible
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleVisible;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleVisible = value;
            }
        }

        /// <summary>
        /// The string is marshalled to the control as is. A null string is passed as a null string,
        /// and no trimming or validation happens here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual string TitleText
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleText;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleText = value;
            }
        }

        /// <summary>
        /// A double forwarded without rounding or range check, so negative values reach the control
        /// unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        public virtual double TitleMargin
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleMargin", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TitleMargin;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleMargin", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleMargin = value;
            }
        }

        /// <summary>
        /// ComAliasName records that the interface uses stdole.IFontDisp. Each get converts the
        /// control's font to a System.Drawing.Font.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        public virtual System.Drawing.Font TitleFont
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // System.Drawing.Font has no setters, so changing the returned object is not
                // possible. To change the title font, assign a new Font.
                return AxHost.GetFontFromIFont(ocx.TitleFont);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Font is converted to an IFontDisp before it is handed to the control.
                ocx.TitleFont = ((stdole.IFontDisp)(AxHost.GetIFontFromFont(value)));
            }
        }

        /// <summary>
        /// Uses the same OLE color conversion as BackGroundColor, so alpha is dropped on the way
        /// in.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color TitleFontColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.TitleFontColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TitleFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TitleFontColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddAnnotation,
        /// DeleteAnnotation, RemoveAllAnnotations or LoadAnnotationsFromFile.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        public virtual int AnnotationCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationCount;
            }
        }

        /// <summary>
        /// The wrapper's own Add, Delete and RemoveAll methods do not check this flag; they forward
        /// to the control whatever its value.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        public virtual bool UserCanEditObjects
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserCanEditObjects", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UserCanEditObjects;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserCanEditObjects", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UserCanEditObjects = value;
            }
        }

        /// <summary>
        /// The path string is passed as is. No check is made here that it exists or is writable.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        public virtual string LogFileName
        {
            // Returned as the control reports it; the wrapper keeps no path of its own.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LogFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LogFileName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LogFileName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LogFileName = value;
            }
        }

        /// <summary>
        /// Passed as a plain int with no range check.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        public virtual int LogBufferSize
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LogBufferSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LogBufferSize;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LogBufferSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LogBufferSize = value;
            }
        }

        /// <summary>
        /// Read-only, with no setter to forward to. LogActivate and LogDeactivate are the wrapper
        /// calls that pass start and stop requests to the control.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(90)]
        public virtual bool LoggingActive
        {
            // Each read asks the control, so it shows the result of the latest LogActivate or
            // LogDeactivate as the control records it.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LoggingActive", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LoggingActive;
            }
        }

        /// <summary>
        /// Read-only. The value arrives as a 32-bit int and is returned without conversion to
        /// IntPtr.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(91)]
        public virtual int ComponentHandle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ComponentHandle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ComponentHandle;
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddDataCursor, DeleteDataCursor
        /// or RemoveAllDataCursors.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        public virtual int DataCursorCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataCursorCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataCursorCount;
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddLimit, DeleteLimit or
        /// RemoveAllLimits.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        public virtual int LimitCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LimitCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LimitCount;
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddLabel, DeleteLabel or
        /// RemoveAllLabels.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        public virtual int LabelCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LabelCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LabelCount;
            }
        }

        /// <summary>
        /// The dispatch id 4205 comes from the control's type library and must stay as it is, even
        /// though it lies far outside the range of its neighbours.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(4205)]
        public virtual bool OptionSaveAllProperties
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OptionSaveAllProperties", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OptionSaveAllProperties;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OptionSaveAllProperties", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OptionSaveAllProperties = value;
            }
        }

        /// <summary>
        /// Same IFontDisp conversion as TitleFont; assign a new Font to change it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        public virtual System.Drawing.Font HintsFont
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetFontFromIFont(ocx.HintsFont);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HintsFont = ((stdole.IFontDisp)(AxHost.GetIFontFromFont(value)));
            }
        }

        /// <summary>
        /// Same OLE color conversion as BackGroundColor.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color HintsFontColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.HintsFontColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HintsFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HintsFontColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Same IFontDisp conversion as TitleFont; assign a new Font to change it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        public virtual System.Drawing.Font AnnotationDefaultFont
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetFontFromIFont(ocx.AnnotationDefaultFont);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultFont = ((stdole.IFontDisp)(AxHost.GetIFontFromFont(value)));
            }
        }

        /// <summary>
        /// Same OLE color conversion as BackGroundColor.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color AnnotationDefaultFontColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultFontColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.AnnotationDefaultFontColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultFontColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultFontColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// The type is the control library's TxBrushStyle enum, not a System.Drawing brush. Values
        /// pass through unconverted.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        public virtual iPlotLibrary.TxBrushStyle AnnotationDefaultBrushStlye
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultBrushStlye", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultBrushStlye;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultBrushStlye", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultBrushStlye = value;
            }
        }

        /// <summary>
        /// Same OLE color conversion as BackGroundColor.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(122)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color AnnotationDefaultBrushColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultBrushColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.AnnotationDefaultBrushColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultBrushColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultBrushColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// The type is the control library's TxPenStyle enum, not
        /// System.Drawing.Drawing2D.DashStyle. Values pass through unconverted.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(123)]
        public virtual iPlotLibrary.TxPenStyle AnnotationDefaultPenStlye
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultPenStlye", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultPenStlye;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultPenStlye", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultPenStlye = value;
            }
        }

        /// <summary>
        /// Same OLE color conversion as BackGroundColor.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(124)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color AnnotationDefaultPenColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultPenColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.AnnotationDefaultPenColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultPenColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultPenColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Passed as a plain int with no range check, so zero and negative widths reach the
        /// control.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(125)]
        public virtual int AnnotationDefaultPenWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultPenWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultPenWidth;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultPenWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultPenWidth = value;
            }
        }

        /// <summary>
        /// Named CtlWidth because Control already has a Width property. This one reads and writes
        /// the control's own Width through the interface, which is a different member from
        /// Control.Width on the host window.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(126)]
        public virtual int CtlWidth
        {
            // The interface member is Width, but the exception names the wrapper member CtlWidth,
            // so the message matches what the caller wrote.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Width;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Width = value;
            }
        }

        /// <summary>
        /// Named CtlHeight because Control already has a Height property. It goes to the control's
        /// own Height, not to the host window's Control.Height.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(127)]
        public virtual int CtlHeight
        {
            // As with CtlWidth, the control member is Height and the exception text uses
            // CtlHeight.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Height;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Height = value;
            }
        }

        /// <summary>
        /// A bool forwarded as is. AddChannel, DeleteChannel and RemoveAllChannels in this wrapper
        /// do not check it and forward regardless.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(128)]
        public virtual bool UserCanAddRemoveChannels
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserCanAddRemoveChannels", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UserCanAddRemoveChannels;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UserCanAddRemoveChannels", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UserCanAddRemoveChannels = value;
            }
        }

        /// <summary>
        /// Named CtlVisible because Control already has a Visible property. It forwards to the
        /// control's own Visible, which is a different member from Control.Visible on the host
        /// window.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(132)]
        public virtual bool CtlVisible
        {
            // Control.Visible on the host window never passes through here; only CtlVisible
            // reaches the control's own Visible member.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Visible;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Visible = value;
            }
        }

        /// <summary>
        /// Named CtlEnabled because Control already has an Enabled property. It forwards to the
        /// control's own Enabled, not to Control.Enabled on the host window.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(133)]
        public virtual bool CtlEnabled
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Enabled;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Enabled = value;
            }
        }

        /// <summary>
        /// Typed as the control library's TxiPlotFormStyle enum and forwarded unconverted.
        /// ShowPropertyEditor takes no arguments, so it passes no style of its own.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(131)]
        public virtual iPlotLibrary.TxiPlotFormStyle EditorFormStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EditorFormStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.EditorFormStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EditorFormStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.EditorFormStyle = value;
            }
        }

        /// <summary>
        /// The type is the control library's TxiPlotExportFormat enum. Values pass through
        /// unconverted.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(134)]
        public virtual iPlotLibrary.TxiPlotExportFormat CopyToClipBoardFormat
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CopyToClipBoardFormat", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CopyToClipBoardFormat;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CopyToClipBoardFormat", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CopyToClipBoardFormat = value;
            }
        }

        /// <summary>
        /// The string is passed through as is, and null is not replaced here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(135)]
        public virtual string PrintDocumentName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintDocumentName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrintDocumentName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrintDocumentName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrintDocumentName = value;
            }
        }



        /// <summary>
        /// The string is passed through as is. No check is made here that a printer with that name
        /// is installed.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(137)]
        public virtual string PrinterName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrinterName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PrinterName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PrinterName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PrinterName = value;
            }
        }

        /// <summary>
        /// A bool forwarded as is. The wrapper does not revisit annotations that already exist when
        /// it changes.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(140)]
        public virtual bool ClipAnnotationsToAxes
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipAnnotationsToAxes", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ClipAnnotationsToAxes;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ClipAnnotationsToAxes", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ClipAnnotationsToAxes = value;
            }
        }

        /// <summary>
        /// A bool forwarded as is. Direction and the start and stop colors are separate properties,
        /// each set with its own call, so turning the gradient on sends none of them.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(141)]
        public virtual bool BackGroundGradientEnabled
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BackGroundGradientEnabled;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackGroundGradientEnabled = value;
            }
        }

        /// <summary>
        /// Typed as the control library's TxiFillDirection enum and forwarded unconverted.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(142)]
        public virtual iPlotLibrary.TxiFillDirection BackGroundGradientDirection
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientDirection", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BackGroundGradientDirection;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientDirection", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackGroundGradientDirection = value;
            }
        }

        /// <summary>
        /// Same OLE color conversion as BackGroundColor.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(143)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color BackGroundGradientStartColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientStartColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.BackGroundGradientStartColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientStartColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackGroundGradientStartColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Same OLE color conversion as BackGroundColor.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color BackGroundGradientStopColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientStopColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.BackGroundGradientStopColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundGradientStopColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackGroundGradientStopColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Read-only, and fetched fresh each time. Re-read it after AddTable, DeleteTable or
        /// RemoveAllTables.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(146)]
        public virtual int TableCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TableCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TableCount;
            }
        }

        /// <summary>
        /// The type is the control library's TxiPlotDataFileColumnSeparator enum. Values pass
        /// through unconverted.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(153)]
        public virtual iPlotLibrary.TxiPlotDataFileColumnSeparator DataFileColumnSeparator
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataFileColumnSeparator", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataFileColumnSeparator;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataFileColumnSeparator", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DataFileColumnSeparator = value;
            }
        }

        /// <summary>
        /// Typed as the control library's TxiPlotDataFileFormat enum. SaveDataToFile and
        /// LoadDataFromFile take only a file name, so this wrapper passes no format with them.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(154)]
        public virtual iPlotLibrary.TxiPlotDataFileFormat DataFileFormat
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataFileFormat", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DataFileFormat;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DataFileFormat", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DataFileFormat = value;
            }
        }

        /// <summary>
        /// Read-only, with no setter to forward to.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(155)]
        public virtual string LastPropertiesFileName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LastPropertiesFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LastPropertiesFileName;
            }
        }

        /// <summary>
        /// Read-only, with no setter to forward to.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(156)]
        public virtual string LastDataFileName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LastDataFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LastDataFileName;
            }
        }

        /// <summary>
        /// The type is the control library's TxiPlotReferenceType enum. The four properties after
        /// it use TxiPlotReferenceIndividual instead.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(177)]
        public virtual iPlotLibrary.TxiPlotReferenceType AnnotationDefaultReference
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReference", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultReference;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReference", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultReference = value;
            }
        }

        /// <summary>
        /// Typed as TxiPlotReferenceIndividual, which is a separate enum from the
        /// TxiPlotReferenceType used by AnnotationDefaultReference. X position, Y position, X size
        /// and Y size each take their own value.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(178)]
        public virtual iPlotLibrary.TxiPlotReferenceIndividual AnnotationDefaultReferencePositionX
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferencePositionX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultReferencePositionX;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferencePositionX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultReferencePositionX = value;
            }
        }

        /// <summary>
        /// Y position counterpart of AnnotationDefaultReferencePositionX, forwarded on its own.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(179)]
        public virtual iPlotLibrary.TxiPlotReferenceIndividual AnnotationDefaultReferencePositionY
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferencePositionY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultReferencePositionY;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferencePositionY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultReferencePositionY = value;
            }
        }

        /// <summary>
        /// Size counterpart for the X direction. It is independent of the two position settings
        /// above.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(180)]
        public virtual iPlotLibrary.TxiPlotReferenceIndividual AnnotationDefaultReferenceSizeX
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferenceSizeX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultReferenceSizeX;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferenceSizeX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultReferenceSizeX = value;
            }
        }

        /// <summary>
        /// Size counterpart for the Y direction, the last of the four per-axis reference settings.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(181)]
        public virtual iPlotLibrary.TxiPlotReferenceIndividual AnnotationDefaultReferenceSizeY
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferenceSizeY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AnnotationDefaultReferenceSizeY;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnnotationDefaultReferenceSizeY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AnnotationDefaultReferenceSizeY = value;
            }
        }
        #endregion

        #region Event Wrapers
        /// <summary>
        /// The event accessors are written out so that each delegate lives in the named field its
        /// Raise method reads. MethodImplOptions.Synchronized makes each accessor lock on this
        /// instance, so adds and removes on different threads cannot lose each other's updates.
        /// </summary>
        public event IiXYPlotXEvents_OnBeforeToolBarButtonClickEventHandler OnBeforeToolBarButtonClick
        { 
            // Synchronized locks the whole AxiXYPlotX instance, and every accessor in this region
            // takes that same lock. Subscribing to one event therefore waits while any other
            // event's accessor is running.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // If the field is null, Delegate.Combine returns value itself, so the first
                // handler needs no special case. Adding the same handler twice makes it run twice.
                this.onBeforeToolBarButtonClick = ((IiXYPlotXEvents_OnBeforeToolBarButtonClickEventHandler)(System.Delegate.Combine(this.onBeforeToolBarButtonClick, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove drops the last occurrence of value. For example, after
                // subscribing A, B and then A again, removing A leaves A, B. Removing a handler
                // that was never added leaves the field unchanged, and removing the only handler
                // sets the field back to null.
                this.onBeforeToolBarButtonClick = ((IiXYPlotXEvents_OnBeforeToolBarButtonClickEventHandler)(System.Delegate.Remove(this.onBeforeToolBarButtonClick, value)));
            }
        }
        /// <summary>
        /// Same pattern as OnBeforeToolBarButtonClick: synchronized accessors over the
        /// onYAxisMinSpanChangeFinished field.
        /// </summary>
        public event IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEventHandler OnYAxisMinSpanChangeFinished
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine with a null value returns the current field, so subscribing
                // null changes nothing and throws no error.
                this.onYAxisMinSpanChangeFinished = ((IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEventHandler)(System.Delegate.Combine(this.onYAxisMinSpanChangeFinished, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove builds a new delegate and leaves the old one as it was. A raise
                // that has already read the old list still calls every handler in it.
                this.onYAxisMinSpanChangeFinished = ((IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEventHandler)(System.Delegate.Remove(this.onYAxisMinSpanChangeFinished, value)));
            }
        }
        /// <summary>
        /// Synchronized add and remove over onXAxisMinSpanChangeFinished.
        /// RaiseOnOnXAxisMinSpanChangeFinished reads that field.
        /// </summary>
        public event IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEventHandler OnXAxisMinSpanChangeFinished
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onXAxisMinSpanChangeFinished = ((IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEventHandler)(System.Delegate.Combine(this.onXAxisMinSpanChangeFinished, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onXAxisMinSpanChangeFinished = ((IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEventHandler)(System.Delegate.Remove(this.onXAxisMinSpanChangeFinished, value)));
            }
        }
        /// <summary>
        /// Plain System.EventHandler, so handlers receive only EventArgs.
        /// </summary>
        public event System.EventHandler OnAfterPaint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterPaint = ((System.EventHandler)(System.Delegate.Combine(this.onAfterPaint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterPaint = ((System.EventHandler)(System.Delegate.Remove(this.onAfterPaint, value)));
            }
        }
        /// <summary>
        /// Subscribes to and unsubscribes from onMouseMoveAnnotation under the instance lock.
        /// RaiseOnOnMouseMoveAnnotation reads the field without taking that lock.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler OnMouseMoveAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveAnnotation = ((IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler)(System.Delegate.Combine(this.onMouseMoveAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveAnnotation = ((IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler)(System.Delegate.Remove(this.onMouseMoveAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseMoveDataCursor; the handlers receive an
        /// IiXYPlotXEvents_OnMouseMoveDataCursorEvent from RaiseOnOnMouseMoveDataCursor.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler OnMouseMoveDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveDataCursor = ((IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler)(System.Delegate.Combine(this.onMouseMoveDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveDataCursor = ((IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler)(System.Delegate.Remove(this.onMouseMoveDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseMoveLimit, which only RaiseOnOnMouseMoveLimit invokes.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveLimitEventHandler OnMouseMoveLimit
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveLimit = ((IiXYPlotXEvents_OnMouseMoveLimitEventHandler)(System.Delegate.Combine(this.onMouseMoveLimit, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveLimit = ((IiXYPlotXEvents_OnMouseMoveLimitEventHandler)(System.Delegate.Remove(this.onMouseMoveLimit, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseMoveChannel. Handlers attached here are called only for channel
        /// moves, which have their own field.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveChannelEventHandler OnMouseMoveChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveChannel = ((IiXYPlotXEvents_OnMouseMoveChannelEventHandler)(System.Delegate.Combine(this.onMouseMoveChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveChannel = ((IiXYPlotXEvents_OnMouseMoveChannelEventHandler)(System.Delegate.Remove(this.onMouseMoveChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseMoveLegend, invoked by RaiseOnOnMouseMoveLegend.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveLegendEventHandler OnMouseMoveLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveLegend = ((IiXYPlotXEvents_OnMouseMoveLegendEventHandler)(System.Delegate.Combine(this.onMouseMoveLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveLegend = ((IiXYPlotXEvents_OnMouseMoveLegendEventHandler)(System.Delegate.Remove(this.onMouseMoveLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseMoveDataView, invoked by RaiseOnOnMouseMoveDataView with an
        /// IiXYPlotXEvents_OnMouseMoveDataViewEvent.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveDataViewEventHandler OnMouseMoveDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveDataView = ((IiXYPlotXEvents_OnMouseMoveDataViewEventHandler)(System.Delegate.Combine(this.onMouseMoveDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveDataView = ((IiXYPlotXEvents_OnMouseMoveDataViewEventHandler)(System.Delegate.Remove(this.onMouseMoveDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseMoveYAxis. The X axis has its own event just below, so one handler
        /// covering both axes has to be added to both.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveYAxisEventHandler OnMouseMoveYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveYAxis = ((IiXYPlotXEvents_OnMouseMoveYAxisEventHandler)(System.Delegate.Combine(this.onMouseMoveYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveYAxis = ((IiXYPlotXEvents_OnMouseMoveYAxisEventHandler)(System.Delegate.Remove(this.onMouseMoveYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseMoveXAxis, the last event in the mouse-move group.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveXAxisEventHandler OnMouseMoveXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMoveXAxis = ((IiXYPlotXEvents_OnMouseMoveXAxisEventHandler)(System.Delegate.Combine(this.onMouseMoveXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMoveXAxis = ((IiXYPlotXEvents_OnMouseMoveXAxisEventHandler)(System.Delegate.Remove(this.onMouseMoveXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpAnnotation, the first event in the mouse-up group, invoked by
        /// RaiseOnOnMouseUpAnnotation.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpAnnotationEventHandler OnMouseUpAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpAnnotation = ((IiXYPlotXEvents_OnMouseUpAnnotationEventHandler)(System.Delegate.Combine(this.onMouseUpAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpAnnotation = ((IiXYPlotXEvents_OnMouseUpAnnotationEventHandler)(System.Delegate.Remove(this.onMouseUpAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpDataCursor. Its delegate type differs from the mouse-move and
        /// mouse-down data cursor delegates, so one method cannot be attached to all three unless
        /// its signature fits each.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpDataCursorEventHandler OnMouseUpDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpDataCursor = ((IiXYPlotXEvents_OnMouseUpDataCursorEventHandler)(System.Delegate.Combine(this.onMouseUpDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpDataCursor = ((IiXYPlotXEvents_OnMouseUpDataCursorEventHandler)(System.Delegate.Remove(this.onMouseUpDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpLimit, invoked by RaiseOnOnMouseUpLimit.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpLimitEventHandler OnMouseUpLimit
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpLimit = ((IiXYPlotXEvents_OnMouseUpLimitEventHandler)(System.Delegate.Combine(this.onMouseUpLimit, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpLimit = ((IiXYPlotXEvents_OnMouseUpLimitEventHandler)(System.Delegate.Remove(this.onMouseUpLimit, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpChannel, invoked by RaiseOnOnMouseUpChannel.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpChannelEventHandler OnMouseUpChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpChannel = ((IiXYPlotXEvents_OnMouseUpChannelEventHandler)(System.Delegate.Combine(this.onMouseUpChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpChannel = ((IiXYPlotXEvents_OnMouseUpChannelEventHandler)(System.Delegate.Remove(this.onMouseUpChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpLegend, invoked by RaiseOnOnMouseUpLegend.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpLegendEventHandler OnMouseUpLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpLegend = ((IiXYPlotXEvents_OnMouseUpLegendEventHandler)(System.Delegate.Combine(this.onMouseUpLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpLegend = ((IiXYPlotXEvents_OnMouseUpLegendEventHandler)(System.Delegate.Remove(this.onMouseUpLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpDataView, invoked by RaiseOnOnMouseUpDataView.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpDataViewEventHandler OnMouseUpDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpDataView = ((IiXYPlotXEvents_OnMouseUpDataViewEventHandler)(System.Delegate.Combine(this.onMouseUpDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpDataView = ((IiXYPlotXEvents_OnMouseUpDataViewEventHandler)(System.Delegate.Remove(this.onMouseUpDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpYAxis, invoked by RaiseOnOnMouseUpYAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpYAxisEventHandler OnMouseUpYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpYAxis = ((IiXYPlotXEvents_OnMouseUpYAxisEventHandler)(System.Delegate.Combine(this.onMouseUpYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpYAxis = ((IiXYPlotXEvents_OnMouseUpYAxisEventHandler)(System.Delegate.Remove(this.onMouseUpYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseUpXAxis, the last event in the mouse-up group.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpXAxisEventHandler OnMouseUpXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUpXAxis = ((IiXYPlotXEvents_OnMouseUpXAxisEventHandler)(System.Delegate.Combine(this.onMouseUpXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUpXAxis = ((IiXYPlotXEvents_OnMouseUpXAxisEventHandler)(System.Delegate.Remove(this.onMouseUpXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownAnnotation, the first event in the mouse-down group.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownAnnotationEventHandler OnMouseDownAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownAnnotation = ((IiXYPlotXEvents_OnMouseDownAnnotationEventHandler)(System.Delegate.Combine(this.onMouseDownAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownAnnotation = ((IiXYPlotXEvents_OnMouseDownAnnotationEventHandler)(System.Delegate.Remove(this.onMouseDownAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownDataCursor, invoked by RaiseOnOnMouseDownDataCursor.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownDataCursorEventHandler OnMouseDownDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownDataCursor = ((IiXYPlotXEvents_OnMouseDownDataCursorEventHandler)(System.Delegate.Combine(this.onMouseDownDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownDataCursor = ((IiXYPlotXEvents_OnMouseDownDataCursorEventHandler)(System.Delegate.Remove(this.onMouseDownDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownLimit, invoked by RaiseOnOnMouseDownLimit.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownLimitEventHandler OnMouseDownLimit
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownLimit = ((IiXYPlotXEvents_OnMouseDownLimitEventHandler)(System.Delegate.Combine(this.onMouseDownLimit, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownLimit = ((IiXYPlotXEvents_OnMouseDownLimitEventHandler)(System.Delegate.Remove(this.onMouseDownLimit, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownChannel, invoked by RaiseOnOnMouseDownChannel.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownChannelEventHandler OnMouseDownChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownChannel = ((IiXYPlotXEvents_OnMouseDownChannelEventHandler)(System.Delegate.Combine(this.onMouseDownChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownChannel = ((IiXYPlotXEvents_OnMouseDownChannelEventHandler)(System.Delegate.Remove(this.onMouseDownChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownLegend, invoked by RaiseOnOnMouseDownLegend.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownLegendEventHandler OnMouseDownLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownLegend = ((IiXYPlotXEvents_OnMouseDownLegendEventHandler)(System.Delegate.Combine(this.onMouseDownLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownLegend = ((IiXYPlotXEvents_OnMouseDownLegendEventHandler)(System.Delegate.Remove(this.onMouseDownLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownDataView, invoked by RaiseOnOnMouseDownDataView.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownDataViewEventHandler OnMouseDownDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownDataView = ((IiXYPlotXEvents_OnMouseDownDataViewEventHandler)(System.Delegate.Combine(this.onMouseDownDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownDataView = ((IiXYPlotXEvents_OnMouseDownDataViewEventHandler)(System.Delegate.Remove(this.onMouseDownDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownYAxis, invoked by RaiseOnOnMouseDownYAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownYAxisEventHandler OnMouseDownYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownYAxis = ((IiXYPlotXEvents_OnMouseDownYAxisEventHandler)(System.Delegate.Combine(this.onMouseDownYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownYAxis = ((IiXYPlotXEvents_OnMouseDownYAxisEventHandler)(System.Delegate.Remove(this.onMouseDownYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onMouseDownXAxis, the last event in the mouse-down group.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownXAxisEventHandler OnMouseDownXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDownXAxis = ((IiXYPlotXEvents_OnMouseDownXAxisEventHandler)(System.Delegate.Combine(this.onMouseDownXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDownXAxis = ((IiXYPlotXEvents_OnMouseDownXAxisEventHandler)(System.Delegate.Remove(this.onMouseDownXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onToolBarButtonClick. It is separate from OnBeforeToolBarButtonClick at
        /// the top of the region, and each event has its own handler list.
        /// </summary>
        public event IiXYPlotXEvents_OnToolBarButtonClickEventHandler OnToolBarButtonClick
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onToolBarButtonClick = ((IiXYPlotXEvents_OnToolBarButtonClickEventHandler)(System.Delegate.Combine(this.onToolBarButtonClick, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onToolBarButtonClick = ((IiXYPlotXEvents_OnToolBarButtonClickEventHandler)(System.Delegate.Remove(this.onToolBarButtonClick, value)));
            }
        }
        /// <summary>
        /// Accessors for onToolBarCustomizeHint, invoked by RaiseOnOnToolBarCustomizeHint with an
        /// IiXYPlotXEvents_OnToolBarCustomizeHintEvent.
        /// </summary>
        public event IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler OnToolBarCustomizeHint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onToolBarCustomizeHint = ((IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler)(System.Delegate.Combine(this.onToolBarCustomizeHint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onToolBarCustomizeHint = ((IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler)(System.Delegate.Remove(this.onToolBarCustomizeHint, value)));
            }
        }
        /// <summary>
        /// Accessors for onYAxisCustomizeHint, invoked by RaiseOnOnYAxisCustomizeHint.
        /// </summary>
        public event IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler OnYAxisCustomizeHint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onYAxisCustomizeHint = ((IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler)(System.Delegate.Combine(this.onYAxisCustomizeHint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onYAxisCustomizeHint = ((IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler)(System.Delegate.Remove(this.onYAxisCustomizeHint, value)));
            }
        }
        /// <summary>
        /// Accessors for onXAxisCustomizeHint, invoked by RaiseOnOnXAxisCustomizeHint.
        /// </summary>
        public event IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler OnXAxisCustomizeHint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onXAxisCustomizeHint = ((IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler)(System.Delegate.Combine(this.onXAxisCustomizeHint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onXAxisCustomizeHint = ((IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler)(System.Delegate.Remove(this.onXAxisCustomizeHint, value)));
            }
        }
        /// <summary>
        /// Accessors for onBeforeDataCursorUpdate, invoked by RaiseOnOnBeforeDataCursorUpdate.
        /// OnDataCursorChange is a separate event.
        /// </summary>
        public event IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler OnBeforeDataCursorUpdate
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onBeforeDataCursorUpdate = ((IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler)(System.Delegate.Combine(this.onBeforeDataCursorUpdate, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onBeforeDataCursorUpdate = ((IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler)(System.Delegate.Remove(this.onBeforeDataCursorUpdate, value)));
            }
        }
        /// <summary>
        /// Plain System.EventHandler, so handlers receive only EventArgs.
        /// </summary>
        public event System.EventHandler OnAfterCloseEditor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterCloseEditor = ((System.EventHandler)(System.Delegate.Combine(this.onAfterCloseEditor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterCloseEditor = ((System.EventHandler)(System.Delegate.Remove(this.onAfterCloseEditor, value)));
            }
        }
        /// <summary>
        /// Plain EventHandler accessors for onAfterOpenEditor, invoked by RaiseOnOnAfterOpenEditor
        /// with EventArgs only.
        /// </summary>
        public event System.EventHandler OnAfterOpenEditor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterOpenEditor = ((System.EventHandler)(System.Delegate.Combine(this.onAfterOpenEditor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterOpenEditor = ((System.EventHandler)(System.Delegate.Remove(this.onAfterOpenEditor, value)));
            }
        }
        /// <summary>
        /// Plain EventHandler accessors for onAfterSaveData. Handlers get no file name through the
        /// arguments, but LastDataFileName can be read from the control.
        /// </summary>
        public event System.EventHandler OnAfterSaveData
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterSaveData = ((System.EventHandler)(System.Delegate.Combine(this.onAfterSaveData, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterSaveData = ((System.EventHandler)(System.Delegate.Remove(this.onAfterSaveData, value)));
            }
        }
        /// <summary>
        /// Plain EventHandler accessors for onAfterLoadData, invoked by RaiseOnOnAfterLoadData.
        /// </summary>
        public event System.EventHandler OnAfterLoadData
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterLoadData = ((System.EventHandler)(System.Delegate.Combine(this.onAfterLoadData, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterLoadData = ((System.EventHandler)(System.Delegate.Remove(this.onAfterLoadData, value)));
            }
        }
        /// <summary>
        /// Plain EventHandler accessors for onAfterSaveProperties. LastPropertiesFileName is the
        /// property to read for a file name, since the arguments carry none.
        /// </summary>
        public event System.EventHandler OnAfterSaveProperties
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterSaveProperties = ((System.EventHandler)(System.Delegate.Combine(this.onAfterSaveProperties, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterSaveProperties = ((System.EventHandler)(System.Delegate.Remove(this.onAfterSaveProperties, value)));
            }
        }
        /// <summary>
        /// Accessors for onYAxisMinSpanChange. Subscribing here does not also subscribe to
        /// OnYAxisMinSpanChangeFinished.
        /// </summary>
        public event IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler OnYAxisMinSpanChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onYAxisMinSpanChange = ((IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler)(System.Delegate.Combine(this.onYAxisMinSpanChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onYAxisMinSpanChange = ((IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler)(System.Delegate.Remove(this.onYAxisMinSpanChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onXAxisMinSpanChange, the X-axis counterpart, with its own field.
        /// </summary>
        public event IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler OnXAxisMinSpanChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onXAxisMinSpanChange = ((IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler)(System.Delegate.Combine(this.onXAxisMinSpanChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onXAxisMinSpanChange = ((IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler)(System.Delegate.Remove(this.onXAxisMinSpanChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickAnnotation, the first event in the object double-click group.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickAnnotationEventHandler OnDblClickAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickAnnotation = ((IiXYPlotXEvents_OnDblClickAnnotationEventHandler)(System.Delegate.Combine(this.onDblClickAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickAnnotation = ((IiXYPlotXEvents_OnDblClickAnnotationEventHandler)(System.Delegate.Remove(this.onDblClickAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickDataPoint, invoked by RaiseOnOnDblClickDataPoint.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickDataPointEventHandler OnDblClickDataPoint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickDataPoint = ((IiXYPlotXEvents_OnDblClickDataPointEventHandler)(System.Delegate.Combine(this.onDblClickDataPoint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickDataPoint = ((IiXYPlotXEvents_OnDblClickDataPointEventHandler)(System.Delegate.Remove(this.onDblClickDataPoint, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickDataCursor, invoked by RaiseOnOnDblClickDataCursor.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickDataCursorEventHandler OnDblClickDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickDataCursor = ((IiXYPlotXEvents_OnDblClickDataCursorEventHandler)(System.Delegate.Combine(this.onDblClickDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickDataCursor = ((IiXYPlotXEvents_OnDblClickDataCursorEventHandler)(System.Delegate.Remove(this.onDblClickDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickLimit, invoked by RaiseOnOnDblClickLimit.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickLimitEventHandler OnDblClickLimit
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickLimit = ((IiXYPlotXEvents_OnDblClickLimitEventHandler)(System.Delegate.Combine(this.onDblClickLimit, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickLimit = ((IiXYPlotXEvents_OnDblClickLimitEventHandler)(System.Delegate.Remove(this.onDblClickLimit, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickChannel, invoked by RaiseOnOnDblClickChannel.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickChannelEventHandler OnDblClickChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickChannel = ((IiXYPlotXEvents_OnDblClickChannelEventHandler)(System.Delegate.Combine(this.onDblClickChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickChannel = ((IiXYPlotXEvents_OnDblClickChannelEventHandler)(System.Delegate.Remove(this.onDblClickChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickLegend, invoked by RaiseOnOnDblClickLegend.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickLegendEventHandler OnDblClickLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickLegend = ((IiXYPlotXEvents_OnDblClickLegendEventHandler)(System.Delegate.Combine(this.onDblClickLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickLegend = ((IiXYPlotXEvents_OnDblClickLegendEventHandler)(System.Delegate.Remove(this.onDblClickLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickDataView, invoked by RaiseOnOnDblClickDataView.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickDataViewEventHandler OnDblClickDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickDataView = ((IiXYPlotXEvents_OnDblClickDataViewEventHandler)(System.Delegate.Combine(this.onDblClickDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickDataView = ((IiXYPlotXEvents_OnDblClickDataViewEventHandler)(System.Delegate.Remove(this.onDblClickDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickYAxis, invoked by RaiseOnOnDblClickYAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickYAxisEventHandler OnDblClickYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickYAxis = ((IiXYPlotXEvents_OnDblClickYAxisEventHandler)(System.Delegate.Combine(this.onDblClickYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickYAxis = ((IiXYPlotXEvents_OnDblClickYAxisEventHandler)(System.Delegate.Remove(this.onDblClickYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onDblClickXAxis, the last event in the object double-click group.
        /// </summary>
        public event IiXYPlotXEvents_OnDblClickXAxisEventHandler OnDblClickXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClickXAxis = ((IiXYPlotXEvents_OnDblClickXAxisEventHandler)(System.Delegate.Combine(this.onDblClickXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClickXAxis = ((IiXYPlotXEvents_OnDblClickXAxisEventHandler)(System.Delegate.Remove(this.onDblClickXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickDataCursor, the first of the object click events.
        /// </summary>
        public event IiXYPlotXEvents_OnClickDataCursorEventHandler OnClickDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickDataCursor = ((IiXYPlotXEvents_OnClickDataCursorEventHandler)(System.Delegate.Combine(this.onClickDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickDataCursor = ((IiXYPlotXEvents_OnClickDataCursorEventHandler)(System.Delegate.Remove(this.onClickDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickLimit, invoked by RaiseOnOnClickLimit.
        /// </summary>
        public event IiXYPlotXEvents_OnClickLimitEventHandler OnClickLimit
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickLimit = ((IiXYPlotXEvents_OnClickLimitEventHandler)(System.Delegate.Combine(this.onClickLimit, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickLimit = ((IiXYPlotXEvents_OnClickLimitEventHandler)(System.Delegate.Remove(this.onClickLimit, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickChannel, invoked by RaiseOnOnClickChannel.
        /// </summary>
        public event IiXYPlotXEvents_OnClickChannelEventHandler OnClickChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickChannel = ((IiXYPlotXEvents_OnClickChannelEventHandler)(System.Delegate.Combine(this.onClickChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickChannel = ((IiXYPlotXEvents_OnClickChannelEventHandler)(System.Delegate.Remove(this.onClickChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickLegend, invoked by RaiseOnOnClickLegend.
        /// </summary>
        public event IiXYPlotXEvents_OnClickLegendEventHandler OnClickLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickLegend = ((IiXYPlotXEvents_OnClickLegendEventHandler)(System.Delegate.Combine(this.onClickLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickLegend = ((IiXYPlotXEvents_OnClickLegendEventHandler)(System.Delegate.Remove(this.onClickLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickDataView, invoked by RaiseOnOnClickDataView.
        /// </summary>
        public event IiXYPlotXEvents_OnClickDataViewEventHandler OnClickDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickDataView = ((IiXYPlotXEvents_OnClickDataViewEventHandler)(System.Delegate.Combine(this.onClickDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickDataView = ((IiXYPlotXEvents_OnClickDataViewEventHandler)(System.Delegate.Remove(this.onClickDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickYAxis, invoked by RaiseOnOnClickYAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnClickYAxisEventHandler OnClickYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickYAxis = ((IiXYPlotXEvents_OnClickYAxisEventHandler)(System.Delegate.Combine(this.onClickYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickYAxis = ((IiXYPlotXEvents_OnClickYAxisEventHandler)(System.Delegate.Remove(this.onClickYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickXAxis, invoked by RaiseOnOnClickXAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnClickXAxisEventHandler OnClickXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickXAxis = ((IiXYPlotXEvents_OnClickXAxisEventHandler)(System.Delegate.Combine(this.onClickXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickXAxis = ((IiXYPlotXEvents_OnClickXAxisEventHandler)(System.Delegate.Remove(this.onClickXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onDataCursorCustomizeHint, invoked by RaiseOnOnDataCursorCustomizeHint.
        /// </summary>
        public event IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler OnDataCursorCustomizeHint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDataCursorCustomizeHint = ((IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler)(System.Delegate.Combine(this.onDataCursorCustomizeHint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDataCursorCustomizeHint = ((IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler)(System.Delegate.Remove(this.onDataCursorCustomizeHint, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuLimit, the first of the eight popup-menu events.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuLimitEventHandler OnPopupMenuLimit
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuLimit = ((IiXYPlotXEvents_OnPopupMenuLimitEventHandler)(System.Delegate.Combine(this.onPopupMenuLimit, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuLimit = ((IiXYPlotXEvents_OnPopupMenuLimitEventHandler)(System.Delegate.Remove(this.onPopupMenuLimit, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuAnnotation, invoked by RaiseOnOnPopupMenuAnnotation.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler OnPopupMenuAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuAnnotation = ((IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler)(System.Delegate.Combine(this.onPopupMenuAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuAnnotation = ((IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler)(System.Delegate.Remove(this.onPopupMenuAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuLegend, invoked by RaiseOnOnPopupMenuLegend.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuLegendEventHandler OnPopupMenuLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuLegend = ((IiXYPlotXEvents_OnPopupMenuLegendEventHandler)(System.Delegate.Combine(this.onPopupMenuLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuLegend = ((IiXYPlotXEvents_OnPopupMenuLegendEventHandler)(System.Delegate.Remove(this.onPopupMenuLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuDataView, invoked by RaiseOnOnPopupMenuDataView.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuDataViewEventHandler OnPopupMenuDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuDataView = ((IiXYPlotXEvents_OnPopupMenuDataViewEventHandler)(System.Delegate.Combine(this.onPopupMenuDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuDataView = ((IiXYPlotXEvents_OnPopupMenuDataViewEventHandler)(System.Delegate.Remove(this.onPopupMenuDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuDataCursor, invoked by RaiseOnOnPopupMenuDataCursor.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler OnPopupMenuDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuDataCursor = ((IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler)(System.Delegate.Combine(this.onPopupMenuDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuDataCursor = ((IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler)(System.Delegate.Remove(this.onPopupMenuDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuYAxis, invoked by RaiseOnOnPopupMenuYAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuYAxisEventHandler OnPopupMenuYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuYAxis = ((IiXYPlotXEvents_OnPopupMenuYAxisEventHandler)(System.Delegate.Combine(this.onPopupMenuYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuYAxis = ((IiXYPlotXEvents_OnPopupMenuYAxisEventHandler)(System.Delegate.Remove(this.onPopupMenuYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuXAxis, invoked by RaiseOnOnPopupMenuXAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuXAxisEventHandler OnPopupMenuXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuXAxis = ((IiXYPlotXEvents_OnPopupMenuXAxisEventHandler)(System.Delegate.Combine(this.onPopupMenuXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuXAxis = ((IiXYPlotXEvents_OnPopupMenuXAxisEventHandler)(System.Delegate.Remove(this.onPopupMenuXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onPopupMenuChannel, the last popup-menu event.
        /// </summary>
        public event IiXYPlotXEvents_OnPopupMenuChannelEventHandler OnPopupMenuChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPopupMenuChannel = ((IiXYPlotXEvents_OnPopupMenuChannelEventHandler)(System.Delegate.Combine(this.onPopupMenuChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPopupMenuChannel = ((IiXYPlotXEvents_OnPopupMenuChannelEventHandler)(System.Delegate.Remove(this.onPopupMenuChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onLostFocusAnnotation, invoked by RaiseOnOnLostFocusAnnotation.
        /// </summary>
        public event IiXYPlotXEvents_OnLostFocusAnnotationEventHandler OnLostFocusAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLostFocusAnnotation = ((IiXYPlotXEvents_OnLostFocusAnnotationEventHandler)(System.Delegate.Combine(this.onLostFocusAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLostFocusAnnotation = ((IiXYPlotXEvents_OnLostFocusAnnotationEventHandler)(System.Delegate.Remove(this.onLostFocusAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onGotFocusAnnotation, invoked by RaiseOnOnGotFocusAnnotation.
        /// </summary>
        public event IiXYPlotXEvents_OnGotFocusAnnotationEventHandler OnGotFocusAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGotFocusAnnotation = ((IiXYPlotXEvents_OnGotFocusAnnotationEventHandler)(System.Delegate.Combine(this.onGotFocusAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGotFocusAnnotation = ((IiXYPlotXEvents_OnGotFocusAnnotationEventHandler)(System.Delegate.Remove(this.onGotFocusAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onAnnotationCoordinatesChangeFinished. OnAnnotationCoordinatesChange
        /// further down is a separate event with its own list.
        /// </summary>
        public event IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler OnAnnotationCoordinatesChangeFinished
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAnnotationCoordinatesChangeFinished = ((IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler)(System.Delegate.Combine(this.onAnnotationCoordinatesChangeFinished, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAnnotationCoordinatesChangeFinished = ((IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler)(System.Delegate.Remove(this.onAnnotationCoordinatesChangeFinished, value)));
            }
        }
        /// <summary>
        /// A member named OnKeyUp hides the inherited protected Control.OnKeyUp method. Inside this
        /// class or a subclass, OnKeyUp refers to this event, and the base method has to be reached
        /// as base.OnKeyUp.
        /// </summary>
        public event IiXYPlotXEvents_OnKeyUpEventHandler OnKeyUp
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onKeyUp = ((IiXYPlotXEvents_OnKeyUpEventHandler)(System.Delegate.Combine(this.onKeyUp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onKeyUp = ((IiXYPlotXEvents_OnKeyUpEventHandler)(System.Delegate.Remove(this.onKeyUp, value)));
            }
        }
        /// <summary>
        /// Hides the inherited protected Control.OnKeyDown method in the same way; use
        /// base.OnKeyDown to reach it.
        /// </summary>
        public event IiXYPlotXEvents_OnKeyDownEventHandler OnKeyDown
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onKeyDown = ((IiXYPlotXEvents_OnKeyDownEventHandler)(System.Delegate.Combine(this.onKeyDown, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onKeyDown = ((IiXYPlotXEvents_OnKeyDownEventHandler)(System.Delegate.Remove(this.onKeyDown, value)));
            }
        }
        /// <summary>
        /// Hides the inherited protected Control.OnKeyPress method in the same way; use
        /// base.OnKeyPress to reach it.
        /// </summary>
        public event IiXYPlotXEvents_OnKeyPressEventHandler OnKeyPress
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onKeyPress = ((IiXYPlotXEvents_OnKeyPressEventHandler)(System.Delegate.Combine(this.onKeyPress, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onKeyPress = ((IiXYPlotXEvents_OnKeyPressEventHandler)(System.Delegate.Remove(this.onKeyPress, value)));
            }
        }
        /// <summary>
        /// Accessors for onAnnotationCoordinatesChange, invoked by
        /// RaiseOnOnAnnotationCoordinatesChange.
        /// </summary>
        public event IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler OnAnnotationCoordinatesChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAnnotationCoordinatesChange = ((IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler)(System.Delegate.Combine(this.onAnnotationCoordinatesChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAnnotationCoordinatesChange = ((IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler)(System.Delegate.Remove(this.onAnnotationCoordinatesChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onBeforeZoomBox, invoked by RaiseOnOnBeforeZoomBox with an
        /// IiXYPlotXEvents_OnBeforeZoomBoxEvent.
        /// </summary>
        public event IiXYPlotXEvents_OnBeforeZoomBoxEventHandler OnBeforeZoomBox
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onBeforeZoomBox = ((IiXYPlotXEvents_OnBeforeZoomBoxEventHandler)(System.Delegate.Combine(this.onBeforeZoomBox, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onBeforeZoomBox = ((IiXYPlotXEvents_OnBeforeZoomBoxEventHandler)(System.Delegate.Remove(this.onBeforeZoomBox, value)));
            }
        }
        /// <summary>
        /// Plain System.EventHandler, so handlers receive only EventArgs.
        /// </summary>
        public event System.EventHandler OnAfterLoadProperties
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterLoadProperties = ((System.EventHandler)(System.Delegate.Combine(this.onAfterLoadProperties, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterLoadProperties = ((System.EventHandler)(System.Delegate.Remove(this.onAfterLoadProperties, value)));
            }
        }
        /// <summary>
        /// Plain EventHandler accessors for onBeforeLoadProperties, which pairs with
        /// OnAfterLoadProperties above.
        /// </summary>
        public event System.EventHandler OnBeforeLoadProperties
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onBeforeLoadProperties = ((System.EventHandler)(System.Delegate.Combine(this.onBeforeLoadProperties, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onBeforeLoadProperties = ((System.EventHandler)(System.Delegate.Remove(this.onBeforeLoadProperties, value)));
            }
        }
        /// <summary>
        /// Accessors for onLimitLine2PositionChange, invoked by RaiseOnOnLimitLine2PositionChange.
        /// </summary>
        public event IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler OnLimitLine2PositionChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLimitLine2PositionChange = ((IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler)(System.Delegate.Combine(this.onLimitLine2PositionChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLimitLine2PositionChange = ((IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler)(System.Delegate.Remove(this.onLimitLine2PositionChange, value)));
            }
        }
        public event IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler OnLimitLine1PositionChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLimitLine1PositionChange = ((IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler)(System.Delegate.Combine(this.onLimitLine1PositionChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLimitLine1PositionChange = ((IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler)(System.Delegate.Remove(this.onLimitLine1PositionChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onLostFocusLegend, the first of six lost-focus events.
        /// </summary>
        public event IiXYPlotXEvents_OnLostFocusLegendEventHandler OnLostFocusLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLostFocusLegend = ((IiXYPlotXEvents_OnLostFocusLegendEventHandler)(System.Delegate.Combine(this.onLostFocusLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLostFocusLegend = ((IiXYPlotXEvents_OnLostFocusLegendEventHandler)(System.Delegate.Remove(this.onLostFocusLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onLostFocusDataView, invoked by RaiseOnOnLostFocusDataView.
        /// </summary>
        public event IiXYPlotXEvents_OnLostFocusDataViewEventHandler OnLostFocusDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLostFocusDataView = ((IiXYPlotXEvents_OnLostFocusDataViewEventHandler)(System.Delegate.Combine(this.onLostFocusDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLostFocusDataView = ((IiXYPlotXEvents_OnLostFocusDataViewEventHandler)(System.Delegate.Remove(this.onLostFocusDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onLostFocusDataCursor, invoked by RaiseOnOnLostFocusDataCursor.
        /// </summary>
        public event IiXYPlotXEvents_OnLostFocusDataCursorEventHandler OnLostFocusDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLostFocusDataCursor = ((IiXYPlotXEvents_OnLostFocusDataCursorEventHandler)(System.Delegate.Combine(this.onLostFocusDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLostFocusDataCursor = ((IiXYPlotXEvents_OnLostFocusDataCursorEventHandler)(System.Delegate.Remove(this.onLostFocusDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onLostFocusYAxis, invoked by RaiseOnOnLostFocusYAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnLostFocusYAxisEventHandler OnLostFocusYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLostFocusYAxis = ((IiXYPlotXEvents_OnLostFocusYAxisEventHandler)(System.Delegate.Combine(this.onLostFocusYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLostFocusYAxis = ((IiXYPlotXEvents_OnLostFocusYAxisEventHandler)(System.Delegate.Remove(this.onLostFocusYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onLostFocusXAxis, invoked by RaiseOnOnLostFocusXAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnLostFocusXAxisEventHandler OnLostFocusXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLostFocusXAxis = ((IiXYPlotXEvents_OnLostFocusXAxisEventHandler)(System.Delegate.Combine(this.onLostFocusXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLostFocusXAxis = ((IiXYPlotXEvents_OnLostFocusXAxisEventHandler)(System.Delegate.Remove(this.onLostFocusXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onLostFocusChannel, the last of the lost-focus events.
        /// </summary>
        public event IiXYPlotXEvents_OnLostFocusChannelEventHandler OnLostFocusChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onLostFocusChannel = ((IiXYPlotXEvents_OnLostFocusChannelEventHandler)(System.Delegate.Combine(this.onLostFocusChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onLostFocusChannel = ((IiXYPlotXEvents_OnLostFocusChannelEventHandler)(System.Delegate.Remove(this.onLostFocusChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onGotFocusLegend, the first of six got-focus events.
        /// </summary>
        public event IiXYPlotXEvents_OnGotFocusLegendEventHandler OnGotFocusLegend
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGotFocusLegend = ((IiXYPlotXEvents_OnGotFocusLegendEventHandler)(System.Delegate.Combine(this.onGotFocusLegend, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGotFocusLegend = ((IiXYPlotXEvents_OnGotFocusLegendEventHandler)(System.Delegate.Remove(this.onGotFocusLegend, value)));
            }
        }
        /// <summary>
        /// Accessors for onGotFocusDataView, invoked by RaiseOnOnGotFocusDataView.
        /// </summary>
        public event IiXYPlotXEvents_OnGotFocusDataViewEventHandler OnGotFocusDataView
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGotFocusDataView = ((IiXYPlotXEvents_OnGotFocusDataViewEventHandler)(System.Delegate.Combine(this.onGotFocusDataView, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGotFocusDataView = ((IiXYPlotXEvents_OnGotFocusDataViewEventHandler)(System.Delegate.Remove(this.onGotFocusDataView, value)));
            }
        }
        /// <summary>
        /// Accessors for onGotFocusDataCursor, invoked by RaiseOnOnGotFocusDataCursor.
        /// </summary>
        public event IiXYPlotXEvents_OnGotFocusDataCursorEventHandler OnGotFocusDataCursor
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGotFocusDataCursor = ((IiXYPlotXEvents_OnGotFocusDataCursorEventHandler)(System.Delegate.Combine(this.onGotFocusDataCursor, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGotFocusDataCursor = ((IiXYPlotXEvents_OnGotFocusDataCursorEventHandler)(System.Delegate.Remove(this.onGotFocusDataCursor, value)));
            }
        }
        /// <summary>
        /// Accessors for onGotFocusYAxis, invoked by RaiseOnOnGotFocusYAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnGotFocusYAxisEventHandler OnGotFocusYAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGotFocusYAxis = ((IiXYPlotXEvents_OnGotFocusYAxisEventHandler)(System.Delegate.Combine(this.onGotFocusYAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGotFocusYAxis = ((IiXYPlotXEvents_OnGotFocusYAxisEventHandler)(System.Delegate.Remove(this.onGotFocusYAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onGotFocusXAxis, invoked by RaiseOnOnGotFocusXAxis.
        /// </summary>
        public event IiXYPlotXEvents_OnGotFocusXAxisEventHandler OnGotFocusXAxis
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGotFocusXAxis = ((IiXYPlotXEvents_OnGotFocusXAxisEventHandler)(System.Delegate.Combine(this.onGotFocusXAxis, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGotFocusXAxis = ((IiXYPlotXEvents_OnGotFocusXAxisEventHandler)(System.Delegate.Remove(this.onGotFocusXAxis, value)));
            }
        }
        /// <summary>
        /// Accessors for onGotFocusChannel, the last of the got-focus events.
        /// </summary>
        public event IiXYPlotXEvents_OnGotFocusChannelEventHandler OnGotFocusChannel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onGotFocusChannel = ((IiXYPlotXEvents_OnGotFocusChannelEventHandler)(System.Delegate.Combine(this.onGotFocusChannel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onGotFocusChannel = ((IiXYPlotXEvents_OnGotFocusChannelEventHandler)(System.Delegate.Remove(this.onGotFocusChannel, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickAnnotation, invoked by RaiseOnOnClickAnnotation.
        /// </summary>
        public event IiXYPlotXEvents_OnClickAnnotationEventHandler OnClickAnnotation
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickAnnotation = ((IiXYPlotXEvents_OnClickAnnotationEventHandler)(System.Delegate.Combine(this.onClickAnnotation, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickAnnotation = ((IiXYPlotXEvents_OnClickAnnotationEventHandler)(System.Delegate.Remove(this.onClickAnnotation, value)));
            }
        }
        /// <summary>
        /// Accessors for onClickDataPoint, invoked by RaiseOnOnClickDataPoint.
        /// </summary>
        public event IiXYPlotXEvents_OnClickDataPointEventHandler OnClickDataPoint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClickDataPoint = ((IiXYPlotXEvents_OnClickDataPointEventHandler)(System.Delegate.Combine(this.onClickDataPoint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClickDataPoint = ((IiXYPlotXEvents_OnClickDataPointEventHandler)(System.Delegate.Remove(this.onClickDataPoint, value)));
            }
        }
        /// <summary>
        /// Plain System.EventHandler, so handlers receive only EventArgs.
        /// </summary>
        public event System.EventHandler OnAfterPrint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onAfterPrint = ((System.EventHandler)(System.Delegate.Combine(this.onAfterPrint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onAfterPrint = ((System.EventHandler)(System.Delegate.Remove(this.onAfterPrint, value)));
            }
        }
        /// <summary>
        /// Plain EventHandler accessors for onBeforePrint, which pairs with OnAfterPrint above.
        /// </summary>
        public event System.EventHandler OnBeforePrint
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onBeforePrint = ((System.EventHandler)(System.Delegate.Combine(this.onBeforePrint, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onBeforePrint = ((System.EventHandler)(System.Delegate.Remove(this.onBeforePrint, value)));
            }
        }
        /// <summary>
        /// Accessors for onYAxisCustomizeLabel, invoked by RaiseOnOnYAxisCustomizeLabel with an
        /// IiXYPlotXEvents_OnYAxisCustomizeLabelEvent.
        /// </summary>
        public event IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler OnYAxisCustomizeLabel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onYAxisCustomizeLabel = ((IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler)(System.Delegate.Combine(this.onYAxisCustomizeLabel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onYAxisCustomizeLabel = ((IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler)(System.Delegate.Remove(this.onYAxisCustomizeLabel, value)));
            }
        }
        /// <summary>
        /// Accessors for onXAxisCustomizeLabel, the X-axis counterpart.
        /// </summary>
        public event IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler OnXAxisCustomizeLabel
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onXAxisCustomizeLabel = ((IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler)(System.Delegate.Combine(this.onXAxisCustomizeLabel, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onXAxisCustomizeLabel = ((IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler)(System.Delegate.Remove(this.onXAxisCustomizeLabel, value)));
            }
        }
        /// <summary>
        /// Accessors for onYAxisMinChange. Span changes on the same axis go to OnYAxisSpanChange
        /// instead.
        /// </summary>
        public event IiXYPlotXEvents_OnYAxisMinChangeEventHandler OnYAxisMinChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onYAxisMinChange = ((IiXYPlotXEvents_OnYAxisMinChangeEventHandler)(System.Delegate.Combine(this.onYAxisMinChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onYAxisMinChange = ((IiXYPlotXEvents_OnYAxisMinChangeEventHandler)(System.Delegate.Remove(this.onYAxisMinChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onYAxisSpanChange, invoked by RaiseOnOnYAxisSpanChange.
        /// </summary>
        public event IiXYPlotXEvents_OnYAxisSpanChangeEventHandler OnYAxisSpanChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onYAxisSpanChange = ((IiXYPlotXEvents_OnYAxisSpanChangeEventHandler)(System.Delegate.Combine(this.onYAxisSpanChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onYAxisSpanChange = ((IiXYPlotXEvents_OnYAxisSpanChangeEventHandler)(System.Delegate.Remove(this.onYAxisSpanChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onXAxisMinChange, invoked by RaiseOnOnXAxisMinChange.
        /// </summary>
        public event IiXYPlotXEvents_OnXAxisMinChangeEventHandler OnXAxisMinChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onXAxisMinChange = ((IiXYPlotXEvents_OnXAxisMinChangeEventHandler)(System.Delegate.Combine(this.onXAxisMinChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onXAxisMinChange = ((IiXYPlotXEvents_OnXAxisMinChangeEventHandler)(System.Delegate.Remove(this.onXAxisMinChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onXAxisSpanChange, invoked by RaiseOnOnXAxisSpanChange.
        /// </summary>
        public event IiXYPlotXEvents_OnXAxisSpanChangeEventHandler OnXAxisSpanChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onXAxisSpanChange = ((IiXYPlotXEvents_OnXAxisSpanChangeEventHandler)(System.Delegate.Combine(this.onXAxisSpanChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onXAxisSpanChange = ((IiXYPlotXEvents_OnXAxisSpanChangeEventHandler)(System.Delegate.Remove(this.onXAxisSpanChange, value)));
            }
        }
        /// <summary>
        /// Accessors for onDataCursorChange, invoked by RaiseOnOnDataCursorChange.
        /// </summary>
        public event IiXYPlotXEvents_OnDataCursorChangeEventHandler OnDataCursorChange
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDataCursorChange = ((IiXYPlotXEvents_OnDataCursorChangeEventHandler)(System.Delegate.Combine(this.onDataCursorChange, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDataCursorChange = ((IiXYPlotXEvents_OnDataCursorChangeEventHandler)(System.Delegate.Remove(this.onDataCursorChange, value)));
            }
        }
        /// <summary>
        /// Hides the inherited protected Control.OnMouseUp method; use base.OnMouseUp to reach it.
        /// The handler type is the control's own delegate, not MouseEventHandler.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseUpEventHandler OnMouseUp
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseUp = ((IiXYPlotXEvents_OnMouseUpEventHandler)(System.Delegate.Combine(this.onMouseUp, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseUp = ((IiXYPlotXEvents_OnMouseUpEventHandler)(System.Delegate.Remove(this.onMouseUp, value)));
            }
        }
        /// <summary>
        /// Hides the inherited protected Control.OnMouseMove method; use base.OnMouseMove to reach
        /// it. The handler type is the control's own delegate, not MouseEventHandler.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseMoveEventHandler OnMouseMove
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseMove = ((IiXYPlotXEvents_OnMouseMoveEventHandler)(System.Delegate.Combine(this.onMouseMove, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseMove = ((IiXYPlotXEvents_OnMouseMoveEventHandler)(System.Delegate.Remove(this.onMouseMove, value)));
            }
        }
        /// <summary>
        /// Hides the inherited protected Control.OnMouseDown method; use base.OnMouseDown to reach
        /// it. The handler type is the control's own delegate, not MouseEventHandler.
        /// </summary>
        public event IiXYPlotXEvents_OnMouseDownEventHandler OnMouseDown
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onMouseDown = ((IiXYPlotXEvents_OnMouseDownEventHandler)(System.Delegate.Combine(this.onMouseDown, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onMouseDown = ((IiXYPlotXEvents_OnMouseDownEventHandler)(System.Delegate.Remove(this.onMouseDown, value)));
            }
        }
        /// <summary>
        /// Plain System.EventHandler, so handlers receive only EventArgs.
        /// </summary>
        public event System.EventHandler OnDblClick
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDblClick = ((System.EventHandler)(System.Delegate.Combine(this.onDblClick, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDblClick = ((System.EventHandler)(System.Delegate.Remove(this.onDblClick, value)));
            }
        }
        /// <summary>
        /// This is the class's DefaultEvent, so double-clicking the control in the designer wires a
        /// handler to it. It also hides the inherited protected Control.OnClick method, which has
        /// to be reached as base.OnClick.
        /// </summary>
        public event System.EventHandler OnClick
        { 
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onClick = ((System.EventHandler)(System.Delegate.Combine(this.onClick, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onClick = ((System.EventHandler)(System.Delegate.Remove(this.onClick, value)));
            }
        }
        #endregion

        #region Wrapper for Methods

        /// <summary>
        /// The control does the lookup by name. This wrapper adds no check on the result, so test
        /// the result before using it when the name may not exist.
        /// </summary>
        public virtual iPlotLibrary.iXYPlotChannelX GetChannelByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetChannelByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The name goes to the control as is. Null and empty names are not rejected here.
            return ocx.GetChannelByName(value);
        }
        
        /// <summary>
        /// Indexed access to a channel. No range check happens here, so an index outside the
        /// control's range goes through unchanged, and any failure the control reports comes back
        /// as an exception from the interop layer.
        /// </summary>
        public virtual iPlotLibrary.iXYPlotChannelX get_Channel(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Channel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Channel(index);
        }
        
        /// <summary>
        /// Forwards with no arguments. EnableLayoutManager and DisableLayoutManager are separate
        /// calls, and this one does not switch the manager on.
        /// </summary>
        public virtual void RefreshLayoutManager()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RefreshLayoutManager", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RefreshLayoutManager();
        }
        
        /// <summary>
        /// The compression value is passed as is, with no range check. The file path is also not
        /// checked here.
        /// </summary>
        public virtual void SaveImageToPNG(string fileName, int compression)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveImageToPNG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveImageToPNG(fileName, compression);
        }
        
        /// <summary>
        /// Returned as object because the interface declares a variant. The caller has to cast it
        /// to the type it expects.
        /// </summary>
        public virtual object GetBytesPNG(int compression)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetBytesPNG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetBytesPNG(compression);
        }
        
        /// <summary>
        /// The lookup by name is done by the control. This wrapper adds no check on the result.
        /// </summary>
        public virtual iPlotLibrary.iPlotAnnotationX GetAnnotationByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetAnnotationByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetAnnotationByName(value);
        }
        
        /// <summary>
        /// Label counterpart of GetAnnotationByName. GetLabelIndexByName gives the index form of
        /// the same lookup.
        /// </summary>
        public virtual iPlotLibrary.iPlotLabelX GetLabelByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetLabelByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLabelByName(value);
        }
        
        /// <summary>
        /// Limit lookup by name. GetLimitIndexByName is the index form, for use with get_Limit and
        /// DeleteLimit.
        /// </summary>
        public virtual iPlotLibrary.iPlotLimitX GetLimitByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetLimitByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLimitByName(value);
        }
        
        /// <summary>
        /// Data cursor lookup by name. Its index form, GetDataCursorIndexByName, suits
        /// get_DataCursor and DeleteDataCursor.
        /// </summary>
        public virtual iPlotLibrary.iPlotDataCursorX GetDataCursorByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDataCursorByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDataCursorByName(value);
        }
        
        /// <summary>
        /// Data view lookup by name. GetDataViewIndexByName is the index form, used with
        /// get_DataView and DeleteDataView.
        /// </summary>
        public virtual iPlotLibrary.iPlotDataViewX GetDataViewByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDataViewByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDataViewByName(value);
        }
        
        /// <summary>
        /// Returns iPlotAxisX, the same type that GetXAxisByName returns, so the object alone does
        /// not show which lookup produced it.
        /// </summary>
        public virtual iPlotLibrary.iPlotAxisX GetYAxisByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetYAxisByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetYAxisByName(value);
        }
        
        /// <summary>
        /// X-axis counterpart of GetYAxisByName. The name is passed to the control unchanged.
        /// </summary>
        public virtual iPlotLibrary.iPlotAxisX GetXAxisByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetXAxisByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetXAxisByName(value);
        }
        
        /// <summary>
        /// Table lookup by name. GetTableIndexByName returns the index form for get_Table and
        /// DeleteTable.
        /// </summary>
        public virtual iPlotLibrary.iPlotTableX GetTableByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetTableByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTableByName(value);
        }
        
        /// <summary>
        /// Legend lookup by name. GetLegendIndexByName returns the index form for get_Legend and
        /// DeleteLegend.
        /// </summary>
        public virtual iPlotLibrary.iPlotLegendX GetLegendByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetLegendByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLegendByName(value);
        }
        
        /// <summary>
        /// Toolbar lookup by name. GetToolBarIndexByName returns the index form for get_ToolBar and
        /// DeleteToolBar.
        /// </summary>
        public virtual iPlotLibrary.iPlotToolBarX GetToolBarByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetToolBarByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetToolBarByName(value);
        }
        
        /// <summary>
        /// The index lookup is done by the control. This wrapper does not check the returned int
        /// against TableCount.
        /// </summary>
        public virtual int GetTableIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetTableIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTableIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetLimitByName. The int is returned unchecked, so compare it with
        /// LimitCount before passing it to get_Limit or DeleteLimit.
        /// </summary>
        public virtual int GetLimitIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetLimitIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLimitIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetLabelByName. Compare the result with LabelCount before using it with
        /// get_Labels or DeleteLabel.
        /// </summary>
        public virtual int GetLabelIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetLabelIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLabelIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetDataCursorByName. Compare the result with DataCursorCount before using
        /// it as an index.
        /// </summary>
        public virtual int GetDataCursorIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDataCursorIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDataCursorIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetAnnotationByName. Compare the result with AnnotationCount before using
        /// it with get_Annotation or DeleteAnnotation.
        /// </summary>
        public virtual int GetAnnotationIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetAnnotationIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetAnnotationIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetLegendByName. Compare the result with LegendCount before using it as an
        /// index.
        /// </summary>
        public virtual int GetLegendIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetLegendIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLegendIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetToolBarByName. Compare the result with ToolBarCount before using it as
        /// an index.
        /// </summary>
        public virtual int GetToolBarIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetToolBarIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetToolBarIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetDataViewByName. Compare the result with DataViewCount before using it
        /// as an index.
        /// </summary>
        public virtual int GetDataViewIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetDataViewIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDataViewIndexByName(value);
        }
        
        /// <summary>
        /// Takes an stdole.IPictureDisp, not a System.Drawing.Image. AxHost's protected static
        /// GetIPictureDispFromPicture does that conversion and is reachable from this class.
        /// </summary>
        public virtual void ImageListAdd(int imageListIndex, stdole.IPictureDisp aPicture)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ImageListAdd", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ImageListAdd(imageListIndex, aPicture);
        }
        
        /// <summary>
        /// Arguments go through in the same order: source, destination, start, stop. No check is
        /// made here that start is at most stop or that either channel index is in range.
        /// </summary>
        public virtual void TransferChannelData(int sourceChannelIndex, int destinationChannelIndex, int startIndex, int stopIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("TransferChannelData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.TransferChannelData(sourceChannelIndex, destinationChannelIndex, startIndex, stopIndex);
        }
        
        /// <summary>
        /// Forwards a layout recalculation with no arguments. It issues no RepaintAll of its own.
        /// </summary>
        public virtual void ReCalcLayout()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReCalcLayout", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ReCalcLayout();
        }
        
        /// <summary>
        /// Removes tables in one call instead of a DeleteTable loop over TableCount.
        /// </summary>
        public virtual void RemoveAllTables()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllTables", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllTables();
        }
        
        /// <summary>
        /// The index is forwarded unchecked. AddTable and GetTableIndexByName are where such
        /// indexes come from in this wrapper.
        /// </summary>
        public virtual void DeleteTable(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteTable(index);
        }
        
        /// <summary>
        /// The returned int comes straight from the control and is not checked against TableCount
        /// here.
        /// </summary>
        public virtual int AddTable()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddTable();
        }
        
        /// <summary>
        /// Indexed access to a table, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotTableX get_Table(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Table", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Table(index);
        }
        
        /// <summary>
        /// The module instance handle is passed as a 32-bit unsigned value, next to the resource
        /// name.
        /// </summary>
        public virtual void ImageListLoadFromResourceName(int imageListIndex, uint instance, string resName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ImageListLoadFromResourceName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ImageListLoadFromResourceName(imageListIndex, instance, resName);
        }
        
        /// <summary>
        /// The same as ImageListLoadFromResourceName, except the resource is given by numeric id.
        /// </summary>
        public virtual void ImageListLoadFromResourceID(int imageListIndex, uint instance, int resID)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ImageListLoadFromResourceID", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ImageListLoadFromResourceID(imageListIndex, instance, resID);
        }
        
        /// <summary>
        /// Clears the image list picked by imageListIndex. The index is not checked here, and no
        /// other image list is touched by this wrapper.
        /// </summary>
        public virtual void ImageListClear(int imageListIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ImageListClear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ImageListClear(imageListIndex);
        }
        
        /// <summary>
        /// The device context handle is passed as a 32-bit int. The x and y values give the drawing
        /// position, and transparent is forwarded unchanged.
        /// </summary>
        public virtual void iPaintToDC(int x, int y, bool transparent, int dC)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("iPaintToDC", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.iPaintToDC(x, y, transparent, dC);
        }
        
        /// <summary>
        /// The file name is passed unchecked. Re-read AnnotationCount afterwards, because the
        /// wrapper does not track what was loaded.
        /// </summary>
        public virtual void LoadAnnotationsFromFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LoadAnnotationsFromFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadAnnotationsFromFile(fileName);
        }
        
        /// <summary>
        /// Writes annotations to the named file, the counterpart of LoadAnnotationsFromFile. The
        /// path is not checked here.
        /// </summary>
        public virtual void SaveAnnotationsToFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveAnnotationsToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveAnnotationsToFile(fileName);
        }
        
        /// <summary>
        /// Returned as a 32-bit int, with no conversion to IntPtr.
        /// </summary>
        public virtual int GetObjectPointer()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectPointer", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetObjectPointer();
        }
        
        /// <summary>
        /// Returned as object because the interface declares a variant. The compression and
        /// progressive values are forwarded unchecked.
        /// </summary>
        public virtual object GetBytesJPEG(int compression, bool progressive)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetBytesJPEG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetBytesJPEG(compression, progressive);
        }
        
        /// <summary>
        /// Removes labels in one call. LabelCount is read fresh from the control, so it shows the
        /// result.
        /// </summary>
        public virtual void RemoveAllLabels()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllLabels", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllLabels();
        }
        
        /// <summary>
        /// The index is forwarded unchecked. When deleting several labels, go from the highest
        /// index down, in case later entries shift.
        /// </summary>
        public virtual void DeleteLabel(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteLabel(index);
        }
        
        /// <summary>
        /// Returns the control's int unchecked. LabelCount is the property to compare it against.
        /// </summary>
        public virtual int AddLabel()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddLabel();
        }
        
        /// <summary>
        /// Indexed access to a label, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotLabelX get_Labels(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Labels", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Labels(index);
        }
        
        /// <summary>
        /// The index is forwarded unchecked. TranslationCount gives the current number of entries.
        /// </summary>
        public virtual string GetTranslationReplacementString(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetTranslationReplacementString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTranslationReplacementString(index);
        }
        
        /// <summary>
        /// Reads the original side of the pair at index. GetTranslationReplacementString reads the
        /// other side at the same index.
        /// </summary>
        public virtual string GetTranslationOriginalString(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetTranslationOriginalString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTranslationOriginalString(index);
        }
        
        /// <summary>
        /// This is a method, not a property, and it asks the control every time it is called.
        /// </summary>
        public virtual int TranslationCount()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("TranslationCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TranslationCount();
        }
        
        /// <summary>
        /// Arguments are passed in the same order, original and then replacement, so swapping them
        /// stores the reverse pair.
        /// </summary>
        public virtual int AddTranslation(string originalString, string replacementString)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddTranslation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddTranslation(originalString, replacementString);
        }
        
        /// <summary>
        /// The index is forwarded unchecked. TranslationCount gives the current number of entries
        /// to compare against.
        /// </summary>
        public virtual void DeleteTranslation(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteTranslation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteTranslation(index);
        }
        
        /// <summary>
        /// Clears translations in one call instead of a DeleteTranslation loop.
        /// </summary>
        public virtual void RemoveAllTranslations()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllTranslations", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllTranslations();
        }
        
        /// <summary>
        /// The file name is forwarded unchecked. Call TranslationCount afterwards for the new
        /// number of entries.
        /// </summary>
        public virtual void LoadTranslationsFromFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LoadTranslationsFromFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadTranslationsFromFile(fileName);
        }
        
        /// <summary>
        /// Counterpart of LoadTranslationsFromFile. The path is not checked here.
        /// </summary>
        public virtual void SaveTranslationsToFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveTranslationsToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveTranslationsToFile(fileName);
        }
        
        /// <summary>
        /// The compression and progressive values are forwarded unchecked, the same as in
        /// GetBytesJPEG.
        /// </summary>
        public virtual void SaveImageToJPEG(string fileName, int compression, bool progressive)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveImageToJPEG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveImageToJPEG(fileName, compression, progressive);
        }
        
        /// <summary>
        /// The file name is forwarded unchecked. Unlike the PNG and JPEG savers, this call takes no
        /// compression argument.
        /// </summary>
        public virtual void SaveImageToMetaFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveImageToMetaFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveImageToMetaFile(fileName);
        }
        
        /// <summary>
        /// The file name is forwarded unchecked, with no compression argument.
        /// </summary>
        public virtual void SaveImageToBitmap(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveImageToBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveImageToBitmap(fileName);
        }
        
        /// <summary>
        /// Removes limits in one call. LimitCount is re-read from the control on each access, so it
        /// shows the result.
        /// </summary>
        public virtual void RemoveAllLimits()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllLimits", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllLimits();
        }
        
        /// <summary>
        /// The index is forwarded unchecked. AddLimit and GetLimitIndexByName are the wrapper calls
        /// that supply indexes.
        /// </summary>
        public virtual void DeleteLimit(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteLimit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteLimit(index);
        }
        
        /// <summary>
        /// Returns the control's int unchecked. Compare it with LimitCount before using it with
        /// get_Limit.
        /// </summary>
        public virtual int AddLimit()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddLimit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddLimit();
        }
        
        /// <summary>
        /// Indexed access to a limit, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotLimitX get_Limit(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Limit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Limit(index);
        }
        
        /// <summary>
        /// Removes data cursors in one call instead of a DeleteDataCursor loop.
        /// </summary>
        public virtual void RemoveAllDataCursors()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllDataCursors", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllDataCursors();
        }
        
        /// <summary>
        /// The index is forwarded unchecked. Delete from the highest index down when removing
        /// several.
        /// </summary>
        public virtual void DeleteDataCursor(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteDataCursor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteDataCursor(index);
        }
        
        /// <summary>
        /// Returns the control's int unchecked. Compare it with DataCursorCount before using it
        /// with get_DataCursor.
        /// </summary>
        public virtual int AddDataCursor()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddDataCursor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddDataCursor();
        }
        
        /// <summary>
        /// Indexed access to a data cursor, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotDataCursorX get_DataCursor(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_DataCursor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_DataCursor(index);
        }
        
        /// <summary>
        /// Forwards the stop request. Read LoggingActive to see the control's state afterwards.
        /// </summary>
        public virtual void LogDeactivate()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LogDeactivate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LogDeactivate();
        }
        
        /// <summary>
        /// The append flag is forwarded unchanged. The file used comes from LogFileName.
        /// </summary>
        public virtual void LogActivate(bool append)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LogActivate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LogActivate(append);
        }
        
        /// <summary>
        /// This call passes no separator or format. Those are the separate DataFileColumnSeparator
        /// and DataFileFormat properties on the control.
        /// </summary>
        public virtual void LoadDataFromFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LoadDataFromFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadDataFromFile(fileName);
        }
        
        /// <summary>
        /// The path is passed unchecked, with no separator or format argument of its own.
        /// </summary>
        public virtual void SaveDataToFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveDataToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveDataToFile(fileName);
        }
        
        /// <summary>
        /// The path is forwarded unchecked. Afterwards LastPropertiesFileName can be read back from
        /// the control.
        /// </summary>
        public virtual void LoadPropertiesFromFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LoadPropertiesFromFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadPropertiesFromFile(fileName);
        }
        
        /// <summary>
        /// OptionSaveAllProperties is a separate property, and this call passes no option of its
        /// own.
        /// </summary>
        public virtual void SavePropertiesToFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SavePropertiesToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SavePropertiesToFile(fileName);
        }
        
        /// <summary>
        /// Returns the control's double as is, with no conversion to DateTime here.
        /// </summary>
        public virtual double GetNow()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetNow", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetNow();
        }
        
        /// <summary>
        /// The data parameter is an object and is marshalled to the control as a variant. This
        /// wrapper does not check the element type or the length of an array passed in it.
        /// </summary>
        public virtual void AddDataArray(double xValue, object data)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddDataArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddDataArray(xValue, data);
        }
        
        /// <summary>
        /// ClearAllData and RemoveAllChannels are separate calls to the control, and this one does
        /// not forward to RemoveAllChannels.
        /// </summary>
        public virtual void ClearAllData()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ClearAllData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ClearAllData();
        }
        
        /// <summary>
        /// This wrapper keeps no count of Lock and Unlock calls. Any rule about pairing them is
        /// enforced by the control.
        /// </summary>
        public virtual void Unlock()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Unlock", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Unlock();
        }
        
        /// <summary>
        /// Forwards with no arguments, and the wrapper records nothing. Callers who pair it with
        /// Unlock can put Unlock in a finally block, so that an exception between the two calls
        /// still reaches it.
        /// </summary>
        public virtual void Lock()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Lock", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Lock();
        }
        
        /// <summary>
        /// This wrapper keeps no count of BeginUpdate and EndUpdate calls. Any rule about pairing
        /// them is enforced by the control.
        /// </summary>
        public virtual void EndUpdate()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EndUpdate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EndUpdate();
        }
        
        /// <summary>
        /// Forwards with no arguments. Putting EndUpdate in a finally block makes sure it still
        /// runs if a call in between throws.
        /// </summary>
        public virtual void BeginUpdate()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("BeginUpdate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.BeginUpdate();
        }
        
        /// <summary>
        /// Forwards a full repaint with no arguments. ReCalcLayout is a separate call.
        /// </summary>
        public virtual void RepaintAll()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RepaintAll", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RepaintAll();
        }
        
        /// <summary>
        /// The control returns an IPicture, which is converted here to a System.Drawing.Image.
        /// Image is IDisposable, so the caller should dispose it when done.
        /// </summary>
        public virtual System.Drawing.Image GetSnapShotPicture()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetSnapShotPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return AxHost.GetPictureFromIPicture(ocx.GetSnapShotPicture());
        }
        
        /// <summary>
        /// Takes no file name. SavePropertiesToFile and SaveDataToFile are the calls that take a
        /// path.
        /// </summary>
        public virtual void Save()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Save", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Save();
        }
        
        /// <summary>
        /// CopyToClipBoardFormat is a separate property, and this call sends no format of its own.
        /// </summary>
        public virtual void CopyToClipBoard()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CopyToClipBoard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CopyToClipBoard();
        }
        
        /// <summary>
        /// Sends no settings. Margins, orientation, printer name, document name and the dialog flag
        /// are separate properties set before this call.
        /// </summary>
        public virtual void PrintChart()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("PrintChart", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PrintChart();
        }
        
        /// <summary>
        /// Index form of GetYAxisByName. Compare the result with YAxisCount before using it with
        /// get_YAxis or DeleteYAxis.
        /// </summary>
        public virtual int GetYAxisIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetYAxisIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetYAxisIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetXAxisByName. Compare the result with XAxisCount before using it with
        /// get_XAxis or DeleteXAxis.
        /// </summary>
        public virtual int GetXAxisIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetXAxisIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetXAxisIndexByName(value);
        }
        
        /// <summary>
        /// Index form of GetChannelByName. Compare the result with ChannelCount before using it
        /// with get_Channel or DeleteChannel.
        /// </summary>
        public virtual int GetChannelIndexByName(string value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetChannelIndexByName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetChannelIndexByName(value);
        }
        
        /// <summary>
        /// Indexed access to an annotation, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotAnnotationX get_Annotation(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Annotation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Annotation(index);
        }
        
        /// <summary>
        /// The returned int comes straight from the control and is not checked against
        /// AnnotationCount here.
        /// </summary>
        public virtual int AddAnnotation()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddAnnotation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddAnnotation();
        }
        
        /// <summary>
        /// The index is forwarded unchecked. Delete from the highest index down when removing
        /// several annotations.
        /// </summary>
        public virtual void DeleteAnnotation(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteAnnotation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteAnnotation(index);
        }
        
        /// <summary>
        /// Removes annotations in one call. AnnotationCount is re-read from the control, so it
        /// shows the result.
        /// </summary>
        public virtual void RemoveAllAnnotations()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllAnnotations", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllAnnotations();
        }
        
        /// <summary>
        /// Forwards with no arguments. EditorFormStyle is the separate property that carries the
        /// style.
        /// </summary>
        public virtual void ShowPropertyEditor()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ShowPropertyEditor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ShowPropertyEditor();
        }
        
        /// <summary>
        /// The index is forwarded unchecked, with DataViewCount as the bound to compare against.
        /// </summary>
        public virtual void DeleteDataView(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteDataView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteDataView(index);
        }
        
        /// <summary>
        /// The index is forwarded unchecked. When deleting several channels, go from the highest
        /// index down, because ChannelCount is re-read from the control after each deletion.
        /// </summary>
        public virtual void DeleteChannel(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteChannel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteChannel(index);
        }
        
        /// <summary>
        /// The index is forwarded unchecked, with YAxisCount as the bound to compare against.
        /// </summary>
        public virtual void DeleteYAxis(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteYAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteYAxis(index);
        }
        
        /// <summary>
        /// The index is forwarded unchecked, with XAxisCount as the bound to compare against.
        /// </summary>
        public virtual void DeleteXAxis(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteXAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteXAxis(index);
        }
        
        /// <summary>
        /// The index is forwarded unchecked, with LegendCount as the bound to compare against.
        /// </summary>
        public virtual void DeleteLegend(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteLegend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteLegend(index);
        }
        
        /// <summary>
        /// The index is forwarded unchecked, with ToolBarCount as the bound to compare against.
        /// </summary>
        public virtual void DeleteToolBar(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteToolBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeleteToolBar(index);
        }
        
        /// <summary>
        /// Removes channels in one call. It does not check UserCanAddRemoveChannels, which is a
        /// separate property.
        /// </summary>
        public virtual void RemoveAllChannels()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllChannels", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllChannels();
        }
        
        /// <summary>
        /// Removes data views in one call. DataViewCount is re-read from the control afterwards.
        /// </summary>
        public virtual void RemoveAllDataViews()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllDataViews", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllDataViews();
        }
        
        /// <summary>
        /// Removes toolbars in one call. ToolBarCount is re-read from the control afterwards.
        /// </summary>
        public virtual void RemoveAllToolBars()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllToolBars", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllToolBars();
        }
        
        /// <summary>
        /// Removes legends in one call. LegendCount is re-read from the control afterwards.
        /// </summary>
        public virtual void RemoveAllLegends()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllLegends", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllLegends();
        }
        
        /// <summary>
        /// Removes Y axes in one call. YAxisCount is re-read from the control afterwards.
        /// </summary>
        public virtual void RemoveAllYAxes()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllYAxes", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllYAxes();
        }
        
        /// <summary>
        /// Removes X axes in one call. XAxisCount is re-read from the control afterwards.
        /// </summary>
        public virtual void RemoveAllXAxes()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllXAxes", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveAllXAxes();
        }
        
        /// <summary>
        /// The returned int comes straight from the control and is not checked against ChannelCount
        /// here.
        /// </summary>
        public virtual int AddChannel()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddChannel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddChannel();
        }
        
        /// <summary>
        /// Returns the control's int unchecked. DataViewCount is the bound to compare it with.
        /// </summary>
        public virtual int AddDataView()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddDataView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddDataView();
        }
        
        /// <summary>
        /// Returns the control's int unchecked. ToolBarCount is the bound to compare it with.
        /// </summary>
        public virtual int AddToolBar()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddToolBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddToolBar();
        }
        
        /// <summary>
        /// Returns the control's int unchecked. LegendCount is the bound to compare it with.
        /// </summary>
        public virtual int AddLegend()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddLegend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddLegend();
        }
        
        /// <summary>
        /// Returns the control's int unchecked. YAxisCount is the bound to compare it with.
        /// </summary>
        public virtual int AddYAxis()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddYAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddYAxis();
        }
        
        /// <summary>
        /// Returns the control's int unchecked. XAxisCount is the bound to compare it with.
        /// </summary>
        public virtual int AddXAxis()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddXAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddXAxis();
        }
        
        /// <summary>
        /// Forwards with no arguments. DisableAllTracking is the separate opposite call.
        /// </summary>
        public virtual void EnableAllTracking()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EnableAllTracking", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EnableAllTracking();
        }
        
        /// <summary>
        /// Forwards with no arguments. The wrapper keeps no flag, so the two tracking calls are not
        /// counted here.
        /// </summary>
        public virtual void DisableAllTracking()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DisableAllTracking", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DisableAllTracking();
        }
        
        /// <summary>
        /// Forwards with no arguments. RefreshLayoutManager does not call this, so enabling is
        /// always a separate step.
        /// </summary>
        public virtual void EnableLayoutManager()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EnableLayoutManager", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EnableLayoutManager();
        }
        
        /// <summary>
        /// Forwards with no arguments. The wrapper keeps no record of whether the manager is on.
        /// </summary>
        public virtual void DisableLayoutManager()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DisableLayoutManager", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DisableLayoutManager();
        }
        
        /// <summary>
        /// Indexed access to a data view, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotDataViewX get_DataView(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_DataView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_DataView(index);
        }
        
        /// <summary>
        /// Indexed access to a toolbar, with no range check here. ToolBarCount is the bound.
        /// </summary>
        public virtual iPlotLibrary.iPlotToolBarX get_ToolBar(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ToolBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_ToolBar(index);
        }
        
        /// <summary>
        /// Indexed access to a legend, with no range check here. LegendCount is the bound.
        /// </summary>
        public virtual iPlotLibrary.iPlotLegendX get_Legend(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Legend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Legend(index);
        }
        
        /// <summary>
        /// Indexed access to a Y axis, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotAxisX get_YAxis(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_YAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_YAxis(index);
        }
        
        /// <summary>
        /// Indexed access to an X axis, with no range check here.
        /// </summary>
        public virtual iPlotLibrary.iPlotAxisX get_XAxis(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_XAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_XAxis(index);
        }
        
        /// <summary>
        /// The constructor registers this method as AxHost's About verb handler, so the designer
        /// calls it as well as user code.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        #endregion

        #region Sink
        /// <summary>
        /// AxHost calls this to connect the control's events. The sink has to exist before the
        /// cookie, because the ConnectionPointCookie constructor advises the IiXYPlotXEvents
        /// connection point with it.
        /// </summary>
        protected override void CreateSink()
        {
            // The try covers both steps. If building the multicaster throws, the cookie is never
            // created and keeps its previous value.
            try
            {
                this.eventMulticaster = new AxiXYPlotXEventMulticaster(this);
                // If ocx is null or the control has no such connection point, this constructor
                // throws. The catch below drops that exception, so no control event reaches the
                // handlers, while properties and methods keep working.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(iPlotLibrary.IiXYPlotXEvents));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// AxHost calls this when it releases the control's events. Disconnect unadvises the sink.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink never set a cookie, this call throws, and the catch drops it so
                // teardown carries on.
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// AxHost calls this once the control object exists. GetOcx returns that object, and
        /// casting it to IiXYPlotX gives the typed interface used by every member above.
        /// </summary>
        protected override void AttachInterfaces()
        {
            // This is the only assignment to ocx in the class, so every member's null check
            // depends on this cast having succeeded.
            try
            {
                // If the object does not implement IiXYPlotX, the cast throws
                // InvalidCastException. The catch leaves ocx unchanged, so members keep throwing
                // InvalidActiveXStateException.
                this.ocx = ((iPlotLibrary.IiXYPlotX)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
        #endregion



        /// <summary>
        /// Internal, so any type in this assembly can fire the event; nothing in this class calls
        /// it. With no subscribers nothing happens. Otherwise handlers run synchronously in the
        /// order they were added, and if one throws, the later ones do not run and the exception
        /// goes back to the caller.
        /// </summary>
        internal void RaiseOnOnBeforeToolBarButtonClick(object sender, IiXYPlotXEvents_OnBeforeToolBarButtonClickEvent e)
        {
            // The field is read twice, once for this test and once for the call. An unsubscribe on
            // another thread between the two reads would leave the second read null.
            if ((this.onBeforeToolBarButtonClick != null))
            {
                // sender and e reach each handler exactly as passed in. This method does not
                // substitute this for sender.
                this.onBeforeToolBarButtonClick(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnYAxisMinSpanChangeFinished handlers in subscription order. Unlike the
        /// accessors, it takes no lock.
        /// </summary>
        internal void RaiseOnOnYAxisMinSpanChangeFinished(object sender, IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEvent e)
        {
            if ((this.onYAxisMinSpanChangeFinished != null))
            {
                this.onYAxisMinSpanChangeFinished(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnXAxisMinSpanChangeFinished handlers. With none attached it returns without
        /// doing anything.
        /// </summary>
        internal void RaiseOnOnXAxisMinSpanChangeFinished(object sender, IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEvent e)
        {
            if ((this.onXAxisMinSpanChangeFinished != null))
            {
                this.onXAxisMinSpanChangeFinished(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern as RaiseOnOnBeforeToolBarButtonClick, for a plain EventHandler with
        /// EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterPaint(object sender, System.EventArgs e)
        {
            if ((this.onAfterPaint != null))
            {
                this.onAfterPaint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveAnnotation handlers with the caller's
        /// IiXYPlotXEvents_OnMouseMoveAnnotationEvent.
        /// </summary>
        internal void RaiseOnOnMouseMoveAnnotation(object sender, IiXYPlotXEvents_OnMouseMoveAnnotationEvent e)
        {
            if ((this.onMouseMoveAnnotation != null))
            {
                this.onMouseMoveAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveDataCursor handlers. An exception from one handler stops the rest
        /// and reaches the caller.
        /// </summary>
        internal void RaiseOnOnMouseMoveDataCursor(object sender, IiXYPlotXEvents_OnMouseMoveDataCursorEvent e)
        {
            if ((this.onMouseMoveDataCursor != null))
            {
                this.onMouseMoveDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveLimit handlers with the caller's arguments, unchanged.
        /// </summary>
        internal void RaiseOnOnMouseMoveLimit(object sender, IiXYPlotXEvents_OnMouseMoveLimitEvent e)
        {
            if ((this.onMouseMoveLimit != null))
            {
                this.onMouseMoveLimit(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveChannel handlers, and returns at once when none are attached.
        /// </summary>
        internal void RaiseOnOnMouseMoveChannel(object sender, IiXYPlotXEvents_OnMouseMoveChannelEvent e)
        {
            if ((this.onMouseMoveChannel != null))
            {
                this.onMouseMoveChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveLegend handlers in the order they were added.
        /// </summary>
        internal void RaiseOnOnMouseMoveLegend(object sender, IiXYPlotXEvents_OnMouseMoveLegendEvent e)
        {
            if ((this.onMouseMoveLegend != null))
            {
                this.onMouseMoveLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveDataView handlers with the caller's
        /// IiXYPlotXEvents_OnMouseMoveDataViewEvent.
        /// </summary>
        internal void RaiseOnOnMouseMoveDataView(object sender, IiXYPlotXEvents_OnMouseMoveDataViewEvent e)
        {
            if ((this.onMouseMoveDataView != null))
            {
                this.onMouseMoveDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveYAxis handlers. X-axis moves go through RaiseOnOnMouseMoveXAxis
        /// instead.
        /// </summary>
        internal void RaiseOnOnMouseMoveYAxis(object sender, IiXYPlotXEvents_OnMouseMoveYAxisEvent e)
        {
            if ((this.onMouseMoveYAxis != null))
            {
                this.onMouseMoveYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseMoveXAxis handlers, the last raise method in the mouse-move group.
        /// </summary>
        internal void RaiseOnOnMouseMoveXAxis(object sender, IiXYPlotXEvents_OnMouseMoveXAxisEvent e)
        {
            if ((this.onMouseMoveXAxis != null))
            {
                this.onMouseMoveXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpAnnotation handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnMouseUpAnnotation(object sender, IiXYPlotXEvents_OnMouseUpAnnotationEvent e)
        {
            if ((this.onMouseUpAnnotation != null))
            {
                this.onMouseUpAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpDataCursor handlers, and returns at once when none are attached.
        /// </summary>
        internal void RaiseOnOnMouseUpDataCursor(object sender, IiXYPlotXEvents_OnMouseUpDataCursorEvent e)
        {
            if ((this.onMouseUpDataCursor != null))
            {
                this.onMouseUpDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpLimit handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnMouseUpLimit(object sender, IiXYPlotXEvents_OnMouseUpLimitEvent e)
        {
            if ((this.onMouseUpLimit != null))
            {
                this.onMouseUpLimit(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpChannel handlers with the caller's
        /// IiXYPlotXEvents_OnMouseUpChannelEvent.
        /// </summary>
        internal void RaiseOnOnMouseUpChannel(object sender, IiXYPlotXEvents_OnMouseUpChannelEvent e)
        {
            if ((this.onMouseUpChannel != null))
            {
                this.onMouseUpChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpLegend handlers. An exception from one stops the rest.
        /// </summary>
        internal void RaiseOnOnMouseUpLegend(object sender, IiXYPlotXEvents_OnMouseUpLegendEvent e)
        {
            if ((this.onMouseUpLegend != null))
            {
                this.onMouseUpLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpDataView handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnMouseUpDataView(object sender, IiXYPlotXEvents_OnMouseUpDataViewEvent e)
        {
            if ((this.onMouseUpDataView != null))
            {
                this.onMouseUpDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpYAxis handlers, separate from the X-axis list.
        /// </summary>
        internal void RaiseOnOnMouseUpYAxis(object sender, IiXYPlotXEvents_OnMouseUpYAxisEvent e)
        {
            if ((this.onMouseUpYAxis != null))
            {
                this.onMouseUpYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseUpXAxis handlers, the last raise method in the mouse-up group.
        /// </summary>
        internal void RaiseOnOnMouseUpXAxis(object sender, IiXYPlotXEvents_OnMouseUpXAxisEvent e)
        {
            if ((this.onMouseUpXAxis != null))
            {
                this.onMouseUpXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownAnnotation handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnMouseDownAnnotation(object sender, IiXYPlotXEvents_OnMouseDownAnnotationEvent e)
        {
            if ((this.onMouseDownAnnotation != null))
            {
                this.onMouseDownAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownDataCursor handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnMouseDownDataCursor(object sender, IiXYPlotXEvents_OnMouseDownDataCursorEvent e)
        {
            if ((this.onMouseDownDataCursor != null))
            {
                this.onMouseDownDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownLimit handlers, and returns at once when none are attached.
        /// </summary>
        internal void RaiseOnOnMouseDownLimit(object sender, IiXYPlotXEvents_OnMouseDownLimitEvent e)
        {
            if ((this.onMouseDownLimit != null))
            {
                this.onMouseDownLimit(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownChannel handlers with the caller's
        /// IiXYPlotXEvents_OnMouseDownChannelEvent.
        /// </summary>
        internal void RaiseOnOnMouseDownChannel(object sender, IiXYPlotXEvents_OnMouseDownChannelEvent e)
        {
            if ((this.onMouseDownChannel != null))
            {
                this.onMouseDownChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownLegend handlers. An exception from one stops the rest.
        /// </summary>
        internal void RaiseOnOnMouseDownLegend(object sender, IiXYPlotXEvents_OnMouseDownLegendEvent e)
        {
            if ((this.onMouseDownLegend != null))
            {
                this.onMouseDownLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownDataView handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnMouseDownDataView(object sender, IiXYPlotXEvents_OnMouseDownDataViewEvent e)
        {
            if ((this.onMouseDownDataView != null))
            {
                this.onMouseDownDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownYAxis handlers, separate from the X-axis list.
        /// </summary>
        internal void RaiseOnOnMouseDownYAxis(object sender, IiXYPlotXEvents_OnMouseDownYAxisEvent e)
        {
            if ((this.onMouseDownYAxis != null))
            {
                this.onMouseDownYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnMouseDownXAxis handlers, the last raise method in the mouse-down group.
        /// </summary>
        internal void RaiseOnOnMouseDownXAxis(object sender, IiXYPlotXEvents_OnMouseDownXAxisEvent e)
        {
            if ((this.onMouseDownXAxis != null))
            {
                this.onMouseDownXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnToolBarButtonClick handlers. RaiseOnOnBeforeToolBarButtonClick is the
        /// separate method for the earlier event.
        /// </summary>
        internal void RaiseOnOnToolBarButtonClick(object sender, IiXYPlotXEvents_OnToolBarButtonClickEvent e)
        {
            if ((this.onToolBarButtonClick != null))
            {
                this.onToolBarButtonClick(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnToolBarCustomizeHint handlers with the caller's
        /// IiXYPlotXEvents_OnToolBarCustomizeHintEvent.
        /// </summary>
        internal void RaiseOnOnToolBarCustomizeHint(object sender, IiXYPlotXEvents_OnToolBarCustomizeHintEvent e)
        {
            if ((this.onToolBarCustomizeHint != null))
            {
                this.onToolBarCustomizeHint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnYAxisCustomizeHint handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnYAxisCustomizeHint(object sender, IiXYPlotXEvents_OnYAxisCustomizeHintEvent e)
        {
            if ((this.onYAxisCustomizeHint != null))
            {
                this.onYAxisCustomizeHint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnXAxisCustomizeHint handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnXAxisCustomizeHint(object sender, IiXYPlotXEvents_OnXAxisCustomizeHintEvent e)
        {
            if ((this.onXAxisCustomizeHint != null))
            {
                this.onXAxisCustomizeHint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnBeforeDataCursorUpdate handlers. RaiseOnOnDataCursorChange is a different
        /// method.
        /// </summary>
        internal void RaiseOnOnBeforeDataCursorUpdate(object sender, IiXYPlotXEvents_OnBeforeDataCursorUpdateEvent e)
        {
            if ((this.onBeforeDataCursorUpdate != null))
            {
                this.onBeforeDataCursorUpdate(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAfterCloseEditor handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterCloseEditor(object sender, System.EventArgs e)
        {
            if ((this.onAfterCloseEditor != null))
            {
                this.onAfterCloseEditor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAfterOpenEditor handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterOpenEditor(object sender, System.EventArgs e)
        {
            if ((this.onAfterOpenEditor != null))
            {
                this.onAfterOpenEditor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAfterSaveData handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterSaveData(object sender, System.EventArgs e)
        {
            if ((this.onAfterSaveData != null))
            {
                this.onAfterSaveData(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAfterLoadData handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterLoadData(object sender, System.EventArgs e)
        {
            if ((this.onAfterLoadData != null))
            {
                this.onAfterLoadData(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAfterSaveProperties handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterSaveProperties(object sender, System.EventArgs e)
        {
            if ((this.onAfterSaveProperties != null))
            {
                this.onAfterSaveProperties(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnYAxisMinSpanChange handlers. The Finished variant has its own raise method.
        /// </summary>
        internal void RaiseOnOnYAxisMinSpanChange(object sender, IiXYPlotXEvents_OnYAxisMinSpanChangeEvent e)
        {
            if ((this.onYAxisMinSpanChange != null))
            {
                this.onYAxisMinSpanChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnXAxisMinSpanChange handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnXAxisMinSpanChange(object sender, IiXYPlotXEvents_OnXAxisMinSpanChangeEvent e)
        {
            if ((this.onXAxisMinSpanChange != null))
            {
                this.onXAxisMinSpanChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickAnnotation handlers, the first raise method in the object
        /// double-click group.
        /// </summary>
        internal void RaiseOnOnDblClickAnnotation(object sender, IiXYPlotXEvents_OnDblClickAnnotationEvent e)
        {
            if ((this.onDblClickAnnotation != null))
            {
                this.onDblClickAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickDataPoint handlers with the caller's
        /// IiXYPlotXEvents_OnDblClickDataPointEvent.
        /// </summary>
        internal void RaiseOnOnDblClickDataPoint(object sender, IiXYPlotXEvents_OnDblClickDataPointEvent e)
        {
            if ((this.onDblClickDataPoint != null))
            {
                this.onDblClickDataPoint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickDataCursor handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnDblClickDataCursor(object sender, IiXYPlotXEvents_OnDblClickDataCursorEvent e)
        {
            if ((this.onDblClickDataCursor != null))
            {
                this.onDblClickDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickLimit handlers, and returns at once when none are attached.
        /// </summary>
        internal void RaiseOnOnDblClickLimit(object sender, IiXYPlotXEvents_OnDblClickLimitEvent e)
        {
            if ((this.onDblClickLimit != null))
            {
                this.onDblClickLimit(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickChannel handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnDblClickChannel(object sender, IiXYPlotXEvents_OnDblClickChannelEvent e)
        {
            if ((this.onDblClickChannel != null))
            {
                this.onDblClickChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickLegend handlers. An exception from one stops the rest.
        /// </summary>
        internal void RaiseOnOnDblClickLegend(object sender, IiXYPlotXEvents_OnDblClickLegendEvent e)
        {
            if ((this.onDblClickLegend != null))
            {
                this.onDblClickLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickDataView handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnDblClickDataView(object sender, IiXYPlotXEvents_OnDblClickDataViewEvent e)
        {
            if ((this.onDblClickDataView != null))
            {
                this.onDblClickDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickYAxis handlers, separate from the X-axis list.
        /// </summary>
        internal void RaiseOnOnDblClickYAxis(object sender, IiXYPlotXEvents_OnDblClickYAxisEvent e)
        {
            if ((this.onDblClickYAxis != null))
            {
                this.onDblClickYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClickXAxis handlers, the last raise method in the object double-click
        /// group.
        /// </summary>
        internal void RaiseOnOnDblClickXAxis(object sender, IiXYPlotXEvents_OnDblClickXAxisEvent e)
        {
            if ((this.onDblClickXAxis != null))
            {
                this.onDblClickXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickDataCursor handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnClickDataCursor(object sender, IiXYPlotXEvents_OnClickDataCursorEvent e)
        {
            if ((this.onClickDataCursor != null))
            {
                this.onClickDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickLimit handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnClickLimit(object sender, IiXYPlotXEvents_OnClickLimitEvent e)
        {
            if ((this.onClickLimit != null))
            {
                this.onClickLimit(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickChannel handlers, and returns at once when none are attached.
        /// </summary>
        internal void RaiseOnOnClickChannel(object sender, IiXYPlotXEvents_OnClickChannelEvent e)
        {
            if ((this.onClickChannel != null))
            {
                this.onClickChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickLegend handlers with the caller's IiXYPlotXEvents_OnClickLegendEvent.
        /// </summary>
        internal void RaiseOnOnClickLegend(object sender, IiXYPlotXEvents_OnClickLegendEvent e)
        {
            if ((this.onClickLegend != null))
            {
                this.onClickLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickDataView handlers. An exception from one stops the rest.
        /// </summary>
        internal void RaiseOnOnClickDataView(object sender, IiXYPlotXEvents_OnClickDataViewEvent e)
        {
            if ((this.onClickDataView != null))
            {
                this.onClickDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickYAxis handlers, separate from the X-axis list.
        /// </summary>
        internal void RaiseOnOnClickYAxis(object sender, IiXYPlotXEvents_OnClickYAxisEvent e)
        {
            if ((this.onClickYAxis != null))
            {
                this.onClickYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickXAxis handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnClickXAxis(object sender, IiXYPlotXEvents_OnClickXAxisEvent e)
        {
            if ((this.onClickXAxis != null))
            {
                this.onClickXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDataCursorCustomizeHint handlers with the caller's
        /// IiXYPlotXEvents_OnDataCursorCustomizeHintEvent.
        /// </summary>
        internal void RaiseOnOnDataCursorCustomizeHint(object sender, IiXYPlotXEvents_OnDataCursorCustomizeHintEvent e)
        {
            if ((this.onDataCursorCustomizeHint != null))
            {
                this.onDataCursorCustomizeHint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuLimit handlers, the first raise method in the popup-menu group.
        /// </summary>
        internal void RaiseOnOnPopupMenuLimit(object sender, IiXYPlotXEvents_OnPopupMenuLimitEvent e)
        {
            if ((this.onPopupMenuLimit != null))
            {
                this.onPopupMenuLimit(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuAnnotation handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnPopupMenuAnnotation(object sender, IiXYPlotXEvents_OnPopupMenuAnnotationEvent e)
        {
            if ((this.onPopupMenuAnnotation != null))
            {
                this.onPopupMenuAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuLegend handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnPopupMenuLegend(object sender, IiXYPlotXEvents_OnPopupMenuLegendEvent e)
        {
            if ((this.onPopupMenuLegend != null))
            {
                this.onPopupMenuLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuDataView handlers, and returns at once when none are attached.
        /// </summary>
        internal void RaiseOnOnPopupMenuDataView(object sender, IiXYPlotXEvents_OnPopupMenuDataViewEvent e)
        {
            if ((this.onPopupMenuDataView != null))
            {
                this.onPopupMenuDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuDataCursor handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnPopupMenuDataCursor(object sender, IiXYPlotXEvents_OnPopupMenuDataCursorEvent e)
        {
            if ((this.onPopupMenuDataCursor != null))
            {
                this.onPopupMenuDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuYAxis handlers, separate from the X-axis list.
        /// </summary>
        internal void RaiseOnOnPopupMenuYAxis(object sender, IiXYPlotXEvents_OnPopupMenuYAxisEvent e)
        {
            if ((this.onPopupMenuYAxis != null))
            {
                this.onPopupMenuYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuXAxis handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnPopupMenuXAxis(object sender, IiXYPlotXEvents_OnPopupMenuXAxisEvent e)
        {
            if ((this.onPopupMenuXAxis != null))
            {
                this.onPopupMenuXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnPopupMenuChannel handlers, the last raise method in the popup-menu group.
        /// </summary>
        internal void RaiseOnOnPopupMenuChannel(object sender, IiXYPlotXEvents_OnPopupMenuChannelEvent e)
        {
            if ((this.onPopupMenuChannel != null))
            {
                this.onPopupMenuChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLostFocusAnnotation handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnLostFocusAnnotation(object sender, IiXYPlotXEvents_OnLostFocusAnnotationEvent e)
        {
            if ((this.onLostFocusAnnotation != null))
            {
                this.onLostFocusAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnGotFocusAnnotation handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnGotFocusAnnotation(object sender, IiXYPlotXEvents_OnGotFocusAnnotationEvent e)
        {
            if ((this.onGotFocusAnnotation != null))
            {
                this.onGotFocusAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAnnotationCoordinatesChangeFinished handlers. The non-finished event has its
        /// own raise method.
        /// </summary>
        internal void RaiseOnOnAnnotationCoordinatesChangeFinished(object sender, IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent e)
        {
            if ((this.onAnnotationCoordinatesChangeFinished != null))
            {
                this.onAnnotationCoordinatesChangeFinished(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnKeyUp handlers declared in this class, not Control.KeyUp subscribers.
        /// </summary>
        internal void RaiseOnOnKeyUp(object sender, IiXYPlotXEvents_OnKeyUpEvent e)
        {
            if ((this.onKeyUp != null))
            {
                this.onKeyUp(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnKeyDown handlers declared in this class, not Control.KeyDown subscribers.
        /// </summary>
        internal void RaiseOnOnKeyDown(object sender, IiXYPlotXEvents_OnKeyDownEvent e)
        {
            if ((this.onKeyDown != null))
            {
                this.onKeyDown(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnKeyPress handlers declared in this class, not Control.KeyPress subscribers.
        /// </summary>
        internal void RaiseOnOnKeyPress(object sender, IiXYPlotXEvents_OnKeyPressEvent e)
        {
            if ((this.onKeyPress != null))
            {
                this.onKeyPress(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAnnotationCoordinatesChange handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnAnnotationCoordinatesChange(object sender, IiXYPlotXEvents_OnAnnotationCoordinatesChangeEvent e)
        {
            if ((this.onAnnotationCoordinatesChange != null))
            {
                this.onAnnotationCoordinatesChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnBeforeZoomBox handlers with the caller's
        /// IiXYPlotXEvents_OnBeforeZoomBoxEvent.
        /// </summary>
        internal void RaiseOnOnBeforeZoomBox(object sender, IiXYPlotXEvents_OnBeforeZoomBoxEvent e)
        {
            if ((this.onBeforeZoomBox != null))
            {
                this.onBeforeZoomBox(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAfterLoadProperties handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterLoadProperties(object sender, System.EventArgs e)
        {
            if ((this.onAfterLoadProperties != null))
            {
                this.onAfterLoadProperties(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnBeforeLoadProperties handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnBeforeLoadProperties(object sender, System.EventArgs e)
        {
            if ((this.onBeforeLoadProperties != null))
            {
                this.onBeforeLoadProperties(sender, e);
            }
        }
        
        internal void RaiseOnOnLimitLine2PositionChange(object sender, IiXYPlotXEvents_OnLimitLine2PositionChangeEvent e)
        {
            if ((this.onLimitLine2PositionChange != null))
            {
                this.onLimitLine2PositionChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLimitLine1PositionChange handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnLimitLine1PositionChange(object sender, IiXYPlotXEvents_OnLimitLine1PositionChangeEvent e)
        {
            if ((this.onLimitLine1PositionChange != null))
            {
                this.onLimitLine1PositionChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLostFocusLegend handlers, the first of the lost-focus raise methods.
        /// </summary>
        internal void RaiseOnOnLostFocusLegend(object sender, IiXYPlotXEvents_OnLostFocusLegendEvent e)
        {
            if ((this.onLostFocusLegend != null))
            {
                this.onLostFocusLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLostFocusDataView handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnLostFocusDataView(object sender, IiXYPlotXEvents_OnLostFocusDataViewEvent e)
        {
            if ((this.onLostFocusDataView != null))
            {
                this.onLostFocusDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLostFocusDataCursor handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnLostFocusDataCursor(object sender, IiXYPlotXEvents_OnLostFocusDataCursorEvent e)
        {
            if ((this.onLostFocusDataCursor != null))
            {
                this.onLostFocusDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLostFocusYAxis handlers, separate from the X-axis list.
        /// </summary>
        internal void RaiseOnOnLostFocusYAxis(object sender, IiXYPlotXEvents_OnLostFocusYAxisEvent e)
        {
            if ((this.onLostFocusYAxis != null))
            {
                this.onLostFocusYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLostFocusXAxis handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnLostFocusXAxis(object sender, IiXYPlotXEvents_OnLostFocusXAxisEvent e)
        {
            if ((this.onLostFocusXAxis != null))
            {
                this.onLostFocusXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnLostFocusChannel handlers, the last of the lost-focus raise methods.
        /// </summary>
        internal void RaiseOnOnLostFocusChannel(object sender, IiXYPlotXEvents_OnLostFocusChannelEvent e)
        {
            if ((this.onLostFocusChannel != null))
            {
                this.onLostFocusChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnGotFocusLegend handlers, the first of the got-focus raise methods.
        /// </summary>
        internal void RaiseOnOnGotFocusLegend(object sender, IiXYPlotXEvents_OnGotFocusLegendEvent e)
        {
            if ((this.onGotFocusLegend != null))
            {
                this.onGotFocusLegend(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnGotFocusDataView handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnGotFocusDataView(object sender, IiXYPlotXEvents_OnGotFocusDataViewEvent e)
        {
            if ((this.onGotFocusDataView != null))
            {
                this.onGotFocusDataView(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnGotFocusDataCursor handlers in subscription order.
        /// </summary>
        internal void RaiseOnOnGotFocusDataCursor(object sender, IiXYPlotXEvents_OnGotFocusDataCursorEvent e)
        {
            if ((this.onGotFocusDataCursor != null))
            {
                this.onGotFocusDataCursor(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnGotFocusYAxis handlers, separate from the X-axis list.
        /// </summary>
        internal void RaiseOnOnGotFocusYAxis(object sender, IiXYPlotXEvents_OnGotFocusYAxisEvent e)
        {
            if ((this.onGotFocusYAxis != null))
            {
                this.onGotFocusYAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnGotFocusXAxis handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnGotFocusXAxis(object sender, IiXYPlotXEvents_OnGotFocusXAxisEvent e)
        {
            if ((this.onGotFocusXAxis != null))
            {
                this.onGotFocusXAxis(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnGotFocusChannel handlers, the last of the got-focus raise methods.
        /// </summary>
        internal void RaiseOnOnGotFocusChannel(object sender, IiXYPlotXEvents_OnGotFocusChannelEvent e)
        {
            if ((this.onGotFocusChannel != null))
            {
                this.onGotFocusChannel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickAnnotation handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnClickAnnotation(object sender, IiXYPlotXEvents_OnClickAnnotationEvent e)
        {
            if ((this.onClickAnnotation != null))
            {
                this.onClickAnnotation(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnClickDataPoint handlers with the caller's
        /// IiXYPlotXEvents_OnClickDataPointEvent.
        /// </summary>
        internal void RaiseOnOnClickDataPoint(object sender, IiXYPlotXEvents_OnClickDataPointEvent e)
        {
            if ((this.onClickDataPoint != null))
            {
                this.onClickDataPoint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnAfterPrint handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnAfterPrint(object sender, System.EventArgs e)
        {
            if ((this.onAfterPrint != null))
            {
                this.onAfterPrint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnBeforePrint handlers with plain EventArgs.
        /// </summary>
        internal void RaiseOnOnBeforePrint(object sender, System.EventArgs e)
        {
            if ((this.onBeforePrint != null))
            {
                this.onBeforePrint(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnYAxisCustomizeLabel handlers with the caller's
        /// IiXYPlotXEvents_OnYAxisCustomizeLabelEvent.
        /// </summary>
        internal void RaiseOnOnYAxisCustomizeLabel(object sender, IiXYPlotXEvents_OnYAxisCustomizeLabelEvent e)
        {
            if ((this.onYAxisCustomizeLabel != null))
            {
                this.onYAxisCustomizeLabel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnXAxisCustomizeLabel handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnXAxisCustomizeLabel(object sender, IiXYPlotXEvents_OnXAxisCustomizeLabelEvent e)
        {
            if ((this.onXAxisCustomizeLabel != null))
            {
                this.onXAxisCustomizeLabel(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnYAxisMinChange handlers. Span changes go through RaiseOnOnYAxisSpanChange.
        /// </summary>
        internal void RaiseOnOnYAxisMinChange(object sender, IiXYPlotXEvents_OnYAxisMinChangeEvent e)
        {
            if ((this.onYAxisMinChange != null))
            {
                this.onYAxisMinChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnYAxisSpanChange handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnYAxisSpanChange(object sender, IiXYPlotXEvents_OnYAxisSpanChangeEvent e)
        {
            if ((this.onYAxisSpanChange != null))
            {
                this.onYAxisSpanChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnXAxisMinChange handlers. Span changes go through RaiseOnOnXAxisSpanChange.
        /// </summary>
        internal void RaiseOnOnXAxisMinChange(object sender, IiXYPlotXEvents_OnXAxisMinChangeEvent e)
        {
            if ((this.onXAxisMinChange != null))
            {
                this.onXAxisMinChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnXAxisSpanChange handlers with the caller's arguments.
        /// </summary>
        internal void RaiseOnOnXAxisSpanChange(object sender, IiXYPlotXEvents_OnXAxisSpanChangeEvent e)
        {
            if ((this.onXAxisSpanChange != null))
            {
                this.onXAxisSpanChange(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDataCursorChange handlers with the caller's
        /// IiXYPlotXEvents_OnDataCursorChangeEvent.
        /// </summary>
        internal void RaiseOnOnDataCursorChange(object sender, IiXYPlotXEvents_OnDataCursorChangeEvent e)
        {
            if ((this.onDataCursorChange != null))
            {
                this.onDataCursorChange(sender, e);
            }
        }
        
        /// <summary>
        /// Fires the OnMouseUp event declared in this class, not Control.MouseUp.
        /// </summary>
        internal void RaiseOnOnMouseUp(object sender, IiXYPlotXEvents_OnMouseUpEvent e)
        {
            if ((this.onMouseUp != null))
            {
                this.onMouseUp(sender, e);
            }
        }
        
        /// <summary>
        /// Fires the OnMouseMove event declared in this class, not Control.MouseMove.
        /// </summary>
        internal void RaiseOnOnMouseMove(object sender, IiXYPlotXEvents_OnMouseMoveEvent e)
        {
            if ((this.onMouseMove != null))
            {
                this.onMouseMove(sender, e);
            }
        }
        
        /// <summary>
        /// Fires the OnMouseDown event declared in this class, not Control.MouseDown.
        /// </summary>
        internal void RaiseOnOnMouseDown(object sender, IiXYPlotXEvents_OnMouseDownEvent e)
        {
            if ((this.onMouseDown != null))
            {
                this.onMouseDown(sender, e);
            }
        }
        
        /// <summary>
        /// Runs the OnDblClick handlers declared in this class with plain EventArgs.
        /// Control.DoubleClick subscribers are a separate list.
        /// </summary>
        internal void RaiseOnOnDblClick(object sender, System.EventArgs e)
        {
            if ((this.onDblClick != null))
            {
                this.onDblClick(sender, e);
            }
        }
        
        /// <summary>
        /// Fires the OnClick event declared in this class, not Control.Click. Code that calls
        /// OnClick here means that event, not the protected base method.
        /// </summary>
        internal void RaiseOnOnClick(object sender, System.EventArgs e)
        {
            if ((this.onClick != null))
            {
                this.onClick(sender, e);
            }
        }
    }
}
