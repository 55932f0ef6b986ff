/*
 * Wraps a plot control in a Windows Forms Control and exposes it through forwarding members and
 * events. The constructor creates the plot, docks it over the wrapper as a child, keeps it in ocx
 * and registers an AxiPlotXEventMulticaster with it through Advise. Application calls go through
 * members that check ocx and then forward to the plot; only the background colour is converted on
 * the way. Callbacks take the opposite path: from the plot through the multicaster into the
 * internal RaiseOnOn methods, which fire the public events. ocx is the state everything shares; it
 * is set once in the constructor, before Advise, and no code here reassigns it.
 */
namespace AxiPlotLibrary
{
    using System.ComponentModel;
    using System.Windows.Forms;

    /// <summary>
    /// Wrapper of the plot (iPlotLibrary.IiPlotX) that ObriRenControl.mainPlot and
    /// XSysRecipe.recipePlot use. It keeps the shape of AxiXYPlotX (ocx, forwarding members with the
    /// same null check, events with RaiseOnOn methods, OcxState, ISupportInitialize), but it is
    /// not an AxHost: under Mono on Linux there is no ActiveX, an AxHost can never be shown (its
    /// CreateHandle throws) and its connection-point and activation calls throw. So it derives
    /// from Control, creates the plot's stand-in (iPlotLibrary.iPlotX) as its ocx, shows it over
    /// its whole area and hands it its AxiPlotXEventMulticaster, through which the plot's
    /// callbacks reach the events below.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEventAttribute("OnClick")]
    public class AxiPlotX : Control, ISupportInitialize
    {
        /// <summary>
        /// The hosted plot. While it is null every member below throws
        /// AxHost.InvalidActiveXStateException, as in AxiXYPlotX.
        /// </summary>
        private iPlotLibrary.IiPlotX ocx;

        /// <summary>
        /// The sink that re-raises the plot's callbacks on this control.
        /// </summary>
        private AxiPlotXEventMulticaster eventMulticaster;

        /// <summary>
        /// Holds whatever OcxState was last set to. It stays null until a designer file assigns it,
        /// because the constructor never sets it.
        /// </summary>
        private AxHost.State ocxState;

        /// <summary>
        /// Builds and wires the plot in a fixed order: create it and place it as a child, store it
        /// as ocx, then make the sink and register it. Because ocx is assigned before Advise, any
        /// callback that arrives after registration finds the forwarding members able to reach the
        /// plot.
        /// </summary>
        public AxiPlotX()
        {
            // The concrete type is used here because Dock and Controls.Add need the plot as a
            // Control, while the rest of the class talks to it only through IiPlotX.
            iPlotLibrary.iPlotX plot = new iPlotLibrary.iPlotX();
            // Fill keeps the plot the same size as the wrapper on every resize; without it the
            // plot would keep its own size and position inside the wrapper. Because the plot
            // covers the whole area, mouse input lands on the plot rather than the wrapper.
            // Handlers therefore belong on the events declared below, not on the wrapper's
            // inherited Control events.
            plot.Dock = DockStyle.Fill;
            // Adding the plot as a child is what makes it visible. Disposing a Control also
            // disposes its child controls, so the plot is released together with the wrapper.
            this.Controls.Add(plot);
            // Stores the same object seen through IiPlotX. From here on ocx is non-null, so the
            // null guards in the members below do not throw on a wrapper built by this
            // constructor.
            this.ocx = plot;
            // The sink is given this wrapper so it has an object to raise events on. It must exist
            // before the next line, which hands it to the plot.
            this.eventMulticaster = new AxiPlotXEventMulticaster(this);
            // From this call on, the plot's callbacks go to the sink and from there to the
            // RaiseOnOn methods below. Advise is called on the concrete plot object, not through
            // ocx.
            plot.Advise(this.eventMulticaster);
        }

        /// <summary>
        /// The designer files set the state the plot saved on Windows, read from resources this
        /// repository cannot hold. It is kept as given; a missing (null) state leaves the plot's
        /// own default layout.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public AxHost.State OcxState
        {
            // Returns the same State reference that was last set, not a copy, or null if nothing
            // was set.
            get { return this.ocxState; }
            // Any value, null included, is stored as given and replaces the previous one; nothing
            // is validated here.
            set { this.ocxState = value; }
        }

        /// <summary>
        /// The designer files bracket their settings with these calls; the plot needs nothing done
        /// around them.
        /// </summary>
        public void BeginInit()
        {
        }

        /// <summary>
        /// Empty like BeginInit, so calling it without a matching BeginInit, or calling it more
        /// than once, has no effect.
        /// </summary>
        public void EndInit()
        {
        }


        #region Properties
        /// <summary>
        /// The plot keeps an OLE colour (0x00BBGGRR). ColorTranslator converts it here, since the
        /// AxHost colour helpers the XY wrapper uses are not implemented on Mono.
        /// </summary>
        public virtual System.Drawing.Color BackGroundColor
        {
            // Every accessor and method in this class starts with this same guard. The exception
            // carries the member name and whether the access was a property get, a property set or
            // a method call. The getter and setter of one property therefore report different
            // invoke kinds, so a failure identifies the exact access.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The plot's uint is cast to int for FromOle, which reads the low three bytes as
                // red, green and blue, with red in the lowest byte. Example: 0x0000FF00 gives R=0,
                // G=255, B=0, pure green. 0x00FF0000 gives pure blue, because blue is the highest
                // of the three bytes.
                return System.Drawing.ColorTranslator.FromOle((int)ocx.BackGroundColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BackGroundColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // ToOle packs the colour the same way, red in the low byte, and does not carry
                // alpha. A translucent colour set here therefore reads back opaque. Example:
                // Color.FromArgb(128, 255, 0, 0) is stored as 0x000000FF, and the getter then
                // returns opaque red.
                ocx.BackGroundColor = (uint)System.Drawing.ColorTranslator.ToOle(value);
            }
        }

        /// <summary>
        /// Passes the bool straight through in both directions; unlike the colour, no conversion is
        /// needed.
        /// </summary>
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
        /// Typed with the plot's own bevel enum, not System.Windows.Forms.BorderStyle, so values
        /// assigned in designer files must be TxiBevelStyle members. Control itself has no
        /// BorderStyle property for this one to clash with.
        /// </summary>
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
        /// Read-only, with no setter, so code that assigns ChannelCount does not compile against
        /// this wrapper. Each read asks the plot again, so the value follows any change in the
        /// plot's channels.
        /// </summary>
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
        #endregion

        #region Wrapper for Methods
        /// <summary>
        /// Indexed access, named as the callers use it (Visual Basic reads Channel(i), not get_Channel(i)).
        /// No range check happens here; an index outside the plot's range throws from the plot.
        /// </summary>
        public virtual iPlotLibrary.iPlotChannelX Channel(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Channel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The plot exposes its indexed properties as get_ methods. Each call here asks the
            // plot again and nothing is cached in the wrapper, so repeated calls with the same
            // index return whatever the plot currently holds.
            return ocx.get_Channel(index);
        }

        /// <summary>
        /// XAxis and YAxis return the same iPlotAxisX type, so code that configures an axis can
        /// take the result of either.
        /// </summary>
        public virtual iPlotLibrary.iPlotAxisX XAxis(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("XAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_XAxis(index);
        }

        public virtual iPlotLibrary.iPlotAxisX YAxis(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("YAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The index is forwarded as given, like the X axis index. Which indexes exist is
            // decided by the plot, not here.
            return ocx.get_YAxis(index);
        }

        /// <summary>
        /// DataView, Legend, ToolBar and Annotation follow the Channel pattern. Each one guards,
        /// forwards the index to the matching get_ method and returns the plot's object unchanged.
        /// </summary>
        public virtual iPlotLibrary.iPlotDataViewX DataView(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DataView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_DataView(index);
        }

        public virtual iPlotLibrary.iPlotLegendX Legend(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Legend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Legend(index);
        }

        public virtual iPlotLibrary.iPlotToolBarX ToolBar(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ToolBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_ToolBar(index);
        }

        /// <summary>
        /// Annotation indexes shift when DeleteAnnotation removes a lower one. An index kept from
        /// an earlier call may then point at a different annotation; GetAnnotationIndexByName looks
        /// one up afresh by name.
        /// </summary>
        public virtual iPlotLibrary.iPlotAnnotationX Annotation(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Annotation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_Annotation(index);
        }

        /// <summary>
        /// Lookup by name is offered only for Y axes. The string goes to the plot unchanged, so a
        /// null or unknown name is handled, or rejected, by the plot.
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
        /// Returns the new annotation's index.
        /// </summary>
        public virtual int AddAnnotation()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddAnnotation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The returned index is current only until an annotation with a lower index is
            // deleted.
            return ocx.AddAnnotation();
        }

        /// <summary>
        /// Later annotations move down one index.
        /// </summary>
        public virtual void DeleteAnnotation(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DeleteAnnotation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Example: with annotations 0, 1 and 2, deleting 1 leaves two, and the one that was 2
            // becomes 1. When several stored indexes are deleted, going from the highest index
            // down keeps the indexes not yet deleted valid.
            ocx.DeleteAnnotation(index);
        }

        /// <summary>
        /// The index returned is valid at the time of the call. After a later DeleteAnnotation of a
        /// lower index, it is one too high.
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
        /// BeginUpdate and EndUpdate are forwarded separately, and the wrapper keeps no count of
        /// them, so any nesting is handled by the plot. If the code between them can throw,
        /// EndUpdate goes in a finally block so it is still called.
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
        /// An EndUpdate with no earlier BeginUpdate is passed on to the plot rather than rejected
        /// here.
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
        /// The wrapper holds no data of its own, so clearing affects only what the plot stores.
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
        /// The file name is passed on unchanged, with no check here for null, empty or unreachable
        /// paths. Whatever the plot throws on a bad path propagates to the caller.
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
        /// Reads into the plot that ocx refers to. As with saving, the path is not checked here,
        /// and any exception from the plot reaches the caller.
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
        /// The plot already returns a System.Drawing.Image, so no conversion is needed, unlike the
        /// colour property. The image is returned exactly as the plot gives it.
        /// </summary>
        public virtual System.Drawing.Image GetSnapShotPicture()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetSnapShotPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetSnapShotPicture();
        }

        /// <summary>
        /// Like every member of a Windows Forms control, this is called on the thread that created
        /// the control.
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
        /// compression and progressive go to the plot unchanged; their valid ranges are not checked
        /// here.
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
        /// Same shape as the JPEG export but without the progressive flag; compression is forwarded
        /// unchecked.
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
        /// The bitmap and metafile exports take only a file name, with no compression settings to
        /// pass.
        /// </summary>
        public virtual void SaveImageToBitmap(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveImageToBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveImageToBitmap(fileName);
        }

        public virtual void SaveImageToMetaFile(string fileName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveImageToMetaFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveImageToMetaFile(fileName);
        }
        #endregion

        #region Events
        /// <summary>
        /// Every callback AxiPlotXEventMulticaster re-raises, as a plain event. Names such as
        /// OnMouseDown and OnClick hide the inherited protected Control methods, as in AxiXYPlotX.
        /// </summary>
        public event IiPlotXEvents_OnBeforeToolBarButtonClickEventHandler OnBeforeToolBarButtonClick;
        /// <summary>
        /// This event is separate from OnYAxisMinSpanChange further down. Each has its own handler
        /// type and its own RaiseOnOn method, so subscribing to one does not deliver the other.
        /// </summary>
        public event IiPlotXEvents_OnYAxisMinSpanChangeFinishedEventHandler OnYAxisMinSpanChangeFinished;
        public event IiPlotXEvents_OnXAxisMinSpanChangeFinishedEventHandler OnXAxisMinSpanChangeFinished;
        /// <summary>
        /// Declared with plain EventHandler, so handlers receive only EventArgs and no payload. The
        /// editor, save, load, properties and print notifications, OnDblClick and OnClick are
        /// declared the same way.
        /// </summary>
        public event System.EventHandler OnAfterPaint;
        /// <summary>
        /// Mouse events are grouped by target: annotation, data cursor, limit, channel, legend,
        /// data view and the two axes. Each target has its own argument type, so a handler written
        /// for one target cannot be attached to another.
        /// </summary>
        public event IiPlotXEvents_OnMouseMoveAnnotationEventHandler OnMouseMoveAnnotation;
        public event IiPlotXEvents_OnMouseMoveDataCursorEventHandler OnMouseMoveDataCursor;
        public event IiPlotXEvents_OnMouseMoveLimitEventHandler OnMouseMoveLimit;
        public event IiPlotXEvents_OnMouseMoveChannelEventHandler OnMouseMoveChannel;
        public event IiPlotXEvents_OnMouseMoveLegendEventHandler OnMouseMoveLegend;
        public event IiPlotXEvents_OnMouseMoveDataViewEventHandler OnMouseMoveDataView;
        public event IiPlotXEvents_OnMouseMoveYAxisEventHandler OnMouseMoveYAxis;
        public event IiPlotXEvents_OnMouseMoveXAxisEventHandler OnMouseMoveXAxis;
        /// <summary>
        /// The mouse-up group mirrors the mouse-move group target for target.
        /// </summary>
        public event IiPlotXEvents_OnMouseUpAnnotationEventHandler OnMouseUpAnnotation;
        public event IiPlotXEvents_OnMouseUpDataCursorEventHandler OnMouseUpDataCursor;
        public event IiPlotXEvents_OnMouseUpLimitEventHandler OnMouseUpLimit;
        public event IiPlotXEvents_OnMouseUpChannelEventHandler OnMouseUpChannel;
        public event IiPlotXEvents_OnMouseUpLegendEventHandler OnMouseUpLegend;
        public event IiPlotXEvents_OnMouseUpDataViewEventHandler OnMouseUpDataView;
        public event IiPlotXEvents_OnMouseUpYAxisEventHandler OnMouseUpYAxis;
        public event IiPlotXEvents_OnMouseUpXAxisEventHandler OnMouseUpXAxis;
        /// <summary>
        /// The mouse-down group covers the same eight targets as mouse-move and mouse-up, plus the
        /// general OnMouseDown at the end of the list.
        /// </summary>
        public event IiPlotXEvents_OnMouseDownAnnotationEventHandler OnMouseDownAnnotation;
        public event IiPlotXEvents_OnMouseDownDataCursorEventHandler OnMouseDownDataCursor;
        public event IiPlotXEvents_OnMouseDownLimitEventHandler OnMouseDownLimit;
        public event IiPlotXEvents_OnMouseDownChannelEventHandler OnMouseDownChannel;
        public event IiPlotXEvents_OnMouseDownLegendEventHandler OnMouseDownLegend;
        public event IiPlotXEvents_OnMouseDownDataViewEventHandler OnMouseDownDataView;
        public event IiPlotXEvents_OnMouseDownYAxisEventHandler OnMouseDownYAxis;
        public event IiPlotXEvents_OnMouseDownXAxisEventHandler OnMouseDownXAxis;
        /// <summary>
        /// OnToolBarButtonClick is a different event from OnBeforeToolBarButtonClick at the top of
        /// the list, with a different argument type.
        /// </summary>
        public event IiPlotXEvents_OnToolBarButtonClickEventHandler OnToolBarButtonClick;
        public event IiPlotXEvents_OnToolBarCustomizeHintEventHandler OnToolBarCustomizeHint;
        public event IiPlotXEvents_OnYAxisCustomizeHintEventHandler OnYAxisCustomizeHint;
        public event IiPlotXEvents_OnXAxisCustomizeHintEventHandler OnXAxisCustomizeHint;
        public event IiPlotXEvents_OnBeforeDataCursorUpdateEventHandler OnBeforeDataCursorUpdate;
        /// <summary>
        /// The editor open and close notifications are separate events; neither one is raised for
        /// the other.
        /// </summary>
        public event System.EventHandler OnAfterCloseEditor;
        public event System.EventHandler OnAfterOpenEditor;
        public event System.EventHandler OnAfterSaveData;
        public event System.EventHandler OnAfterLoadData;
        public event System.EventHandler OnAfterSaveProperties;
        public event IiPlotXEvents_OnYAxisMinSpanChangeEventHandler OnYAxisMinSpanChange;
        public event IiPlotXEvents_OnXAxisMinSpanChangeEventHandler OnXAxisMinSpanChange;
        /// <summary>
        /// Double-click events include data points, which single-click covers with OnClickDataPoint
        /// further down.
        /// </summary>
        public event IiPlotXEvents_OnDblClickAnnotationEventHandler OnDblClickAnnotation;
        public event IiPlotXEvents_OnDblClickDataPointEventHandler OnDblClickDataPoint;
        public event IiPlotXEvents_OnDblClickDataCursorEventHandler OnDblClickDataCursor;
        public event IiPlotXEvents_OnDblClickLimitEventHandler OnDblClickLimit;
        public event IiPlotXEvents_OnDblClickChannelEventHandler OnDblClickChannel;
        public event IiPlotXEvents_OnDblClickLegendEventHandler OnDblClickLegend;
        public event IiPlotXEvents_OnDblClickDataViewEventHandler OnDblClickDataView;
        public event IiPlotXEvents_OnDblClickYAxisEventHandler OnDblClickYAxis;
        public event IiPlotXEvents_OnDblClickXAxisEventHandler OnDblClickXAxis;
        /// <summary>
        /// The single-click group continues further down with OnClickAnnotation and
        /// OnClickDataPoint.
        /// </summary>
        public event IiPlotXEvents_OnClickDataCursorEventHandler OnClickDataCursor;
        public event IiPlotXEvents_OnClickLimitEventHandler OnClickLimit;
        public event IiPlotXEvents_OnClickChannelEventHandler OnClickChannel;
        public event IiPlotXEvents_OnClickLegendEventHandler OnClickLegend;
        public event IiPlotXEvents_OnClickDataViewEventHandler OnClickDataView;
        public event IiPlotXEvents_OnClickYAxisEventHandler OnClickYAxis;
        public event IiPlotXEvents_OnClickXAxisEventHandler OnClickXAxis;
        public event IiPlotXEvents_OnDataCursorCustomizeHintEventHandler OnDataCursorCustomizeHint;
        /// <summary>
        /// A popup-menu event is declared for each of the eight targets. No general popup-menu
        /// event is declared.
        /// </summary>
        public event IiPlotXEvents_OnPopupMenuLimitEventHandler OnPopupMenuLimit;
        public event IiPlotXEvents_OnPopupMenuAnnotationEventHandler OnPopupMenuAnnotation;
        public event IiPlotXEvents_OnPopupMenuLegendEventHandler OnPopupMenuLegend;
        public event IiPlotXEvents_OnPopupMenuDataViewEventHandler OnPopupMenuDataView;
        public event IiPlotXEvents_OnPopupMenuDataCursorEventHandler OnPopupMenuDataCursor;
        public event IiPlotXEvents_OnPopupMenuYAxisEventHandler OnPopupMenuYAxis;
        public event IiPlotXEvents_OnPopupMenuXAxisEventHandler OnPopupMenuXAxis;
        public event IiPlotXEvents_OnPopupMenuChannelEventHandler OnPopupMenuChannel;
        /// <summary>
        /// Focus events come in lost/got pairs per target. The annotation pair is here and the
        /// other targets follow further down.
        /// </summary>
        public event IiPlotXEvents_OnLostFocusAnnotationEventHandler OnLostFocusAnnotation;
        public event IiPlotXEvents_OnGotFocusAnnotationEventHandler OnGotFocusAnnotation;
        public event IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler OnAnnotationCoordinatesChangeFinished;
        /// <summary>
        /// OnKeyUp, OnKeyDown and OnKeyPress, like OnMouseUp and OnMouseMove below, share their
        /// names with protected Control methods and hide them. Inside a subclass these names
        /// therefore refer to the events.
        /// </summary>
        public event IiPlotXEvents_OnKeyUpEventHandler OnKeyUp;
        public event IiPlotXEvents_OnKeyDownEventHandler OnKeyDown;
        public event IiPlotXEvents_OnKeyPressEventHandler OnKeyPress;
        public event IiPlotXEvents_OnAnnotationCoordinatesChangeEventHandler OnAnnotationCoordinatesChange;
        public event IiPlotXEvents_OnBeforeZoomBoxEventHandler OnBeforeZoomBox;
        /// <summary>
        /// OnBeforeLoadProperties and OnAfterLoadProperties are separate events, each raised only
        /// through its own RaiseOnOn method.
        /// </summary>
        public event System.EventHandler OnAfterLoadProperties;
        public event System.EventHandler OnBeforeLoadProperties;
        /// <summary>
        /// Each limit line has its own position-change event, so watching both lines takes two
        /// subscriptions.
        /// </summary>
        public event IiPlotXEvents_OnLimitLine2PositionChangeEventHandler OnLimitLine2PositionChange;
        public event IiPlotXEvents_OnLimitLine1PositionChangeEventHandler OnLimitLine1PositionChange;
        public event IiPlotXEvents_OnLostFocusLegendEventHandler OnLostFocusLegend;
        public event IiPlotXEvents_OnLostFocusDataViewEventHandler OnLostFocusDataView;
        public event IiPlotXEvents_OnLostFocusDataCursorEventHandler OnLostFocusDataCursor;
        public event IiPlotXEvents_OnLostFocusYAxisEventHandler OnLostFocusYAxis;
        public event IiPlotXEvents_OnLostFocusXAxisEventHandler OnLostFocusXAxis;
        public event IiPlotXEvents_OnLostFocusChannelEventHandler OnLostFocusChannel;
        public event IiPlotXEvents_OnGotFocusLegendEventHandler OnGotFocusLegend;
        public event IiPlotXEvents_OnGotFocusDataViewEventHandler OnGotFocusDataView;
        public event IiPlotXEvents_OnGotFocusDataCursorEventHandler OnGotFocusDataCursor;
        public event IiPlotXEvents_OnGotFocusYAxisEventHandler OnGotFocusYAxis;
        public event IiPlotXEvents_OnGotFocusXAxisEventHandler OnGotFocusXAxis;
        public event IiPlotXEvents_OnGotFocusChannelEventHandler OnGotFocusChannel;
        public event IiPlotXEvents_OnClickAnnotationEventHandler OnClickAnnotation;
        public event IiPlotXEvents_OnClickDataPointEventHandler OnClickDataPoint;
        /// <summary>
        /// The print notifications come as a before/after pair of plain EventHandler events.
        /// </summary>
        public event System.EventHandler OnAfterPrint;
        public event System.EventHandler OnBeforePrint;
        /// <summary>
        /// Label customization has one event per axis direction, each with its own argument type.
        /// </summary>
        public event IiPlotXEvents_OnYAxisCustomizeLabelEventHandler OnYAxisCustomizeLabel;
        public event IiPlotXEvents_OnXAxisCustomizeLabelEventHandler OnXAxisCustomizeLabel;
        /// <summary>
        /// Minimum and span changes are reported per axis direction, four events in all, in
        /// addition to the MinSpan events declared above.
        /// </summary>
        public event IiPlotXEvents_OnYAxisMinChangeEventHandler OnYAxisMinChange;
        public event IiPlotXEvents_OnYAxisSpanChangeEventHandler OnYAxisSpanChange;
        public event IiPlotXEvents_OnXAxisMinChangeEventHandler OnXAxisMinChange;
        public event IiPlotXEvents_OnXAxisSpanChangeEventHandler OnXAxisSpanChange;
        public event IiPlotXEvents_OnDataCursorChangeEventHandler OnDataCursorChange;
        /// <summary>
        /// The general mouse and click events follow, with no target in their names, after all the
        /// target-specific ones.
        /// </summary>
        public event IiPlotXEvents_OnMouseUpEventHandler OnMouseUp;
        public event IiPlotXEvents_OnMouseMoveEventHandler OnMouseMove;
        public event IiPlotXEvents_OnMouseDownEventHandler OnMouseDown;
        public event System.EventHandler OnDblClick;
        public event System.EventHandler OnClick;
        #endregion

        /// <summary>
        /// Every RaiseOnOn method below has this form. It is internal, so only code in this
        /// assembly can call it. With no subscribers it drops the callback without error; otherwise
        /// it forwards sender and e unchanged. Handlers run in subscription order, and an exception
        /// from one stops the remaining handlers and propagates back to the caller.
        /// </summary>
        internal void RaiseOnOnBeforeToolBarButtonClick(object sender, IiPlotXEvents_OnBeforeToolBarButtonClickEvent e)
        {
            if ((this.OnBeforeToolBarButtonClick != null))
            {
                this.OnBeforeToolBarButtonClick(sender, e);
            }
        }

        internal void RaiseOnOnYAxisMinSpanChangeFinished(object sender, IiPlotXEvents_OnYAxisMinSpanChangeFinishedEvent e)
        {
            if ((this.OnYAxisMinSpanChangeFinished != null))
            {
                this.OnYAxisMinSpanChangeFinished(sender, e);
            }
        }

        internal void RaiseOnOnXAxisMinSpanChangeFinished(object sender, IiPlotXEvents_OnXAxisMinSpanChangeFinishedEvent e)
        {
            if ((this.OnXAxisMinSpanChangeFinished != null))
            {
                this.OnXAxisMinSpanChangeFinished(sender, e);
            }
        }

        /// <summary>
        /// The paint notification carries only EventArgs; the sender is whatever the caller
        /// supplies, not replaced by this wrapper.
        /// </summary>
        internal void RaiseOnOnAfterPaint(object sender, System.EventArgs e)
        {
            if ((this.OnAfterPaint != null))
            {
                this.OnAfterPaint(sender, e);
            }
        }

        /// <summary>
        /// With no handler attached, each mouse-move callback costs only the null check before
        /// being dropped.
        /// </summary>
        internal void RaiseOnOnMouseMoveAnnotation(object sender, IiPlotXEvents_OnMouseMoveAnnotationEvent e)
        {
            if ((this.OnMouseMoveAnnotation != null))
            {
                this.OnMouseMoveAnnotation(sender, e);
            }
        }

        internal void RaiseOnOnMouseMoveDataCursor(object sender, IiPlotXEvents_OnMouseMoveDataCursorEvent e)
        {
            if ((this.OnMouseMoveDataCursor != null))
            {
                this.OnMouseMoveDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnMouseMoveLimit(object sender, IiPlotXEvents_OnMouseMoveLimitEvent e)
        {
            if ((this.OnMouseMoveLimit != null))
            {
                this.OnMouseMoveLimit(sender, e);
            }
        }

        internal void RaiseOnOnMouseMoveChannel(object sender, IiPlotXEvents_OnMouseMoveChannelEvent e)
        {
            if ((this.OnMouseMoveChannel != null))
            {
                this.OnMouseMoveChannel(sender, e);
            }
        }

        internal void RaiseOnOnMouseMoveLegend(object sender, IiPlotXEvents_OnMouseMoveLegendEvent e)
        {
            if ((this.OnMouseMoveLegend != null))
            {
                this.OnMouseMoveLegend(sender, e);
            }
        }

        internal void RaiseOnOnMouseMoveDataView(object sender, IiPlotXEvents_OnMouseMoveDataViewEvent e)
        {
            if ((this.OnMouseMoveDataView != null))
            {
                this.OnMouseMoveDataView(sender, e);
            }
        }

        internal void RaiseOnOnMouseMoveYAxis(object sender, IiPlotXEvents_OnMouseMoveYAxisEvent e)
        {
            if ((this.OnMouseMoveYAxis != null))
            {
                this.OnMouseMoveYAxis(sender, e);
            }
        }

        internal void RaiseOnOnMouseMoveXAxis(object sender, IiPlotXEvents_OnMouseMoveXAxisEvent e)
        {
            if ((this.OnMouseMoveXAxis != null))
            {
                this.OnMouseMoveXAxis(sender, e);
            }
        }

        /// <summary>
        /// Raises the mouse-up event for annotations. Mouse-up, mouse-down and mouse-move for the
        /// same target are independent events, so a handler for one does not receive the others.
        /// </summary>
        internal void RaiseOnOnMouseUpAnnotation(object sender, IiPlotXEvents_OnMouseUpAnnotationEvent e)
        {
            if ((this.OnMouseUpAnnotation != null))
            {
                this.OnMouseUpAnnotation(sender, e);
            }
        }

        internal void RaiseOnOnMouseUpDataCursor(object sender, IiPlotXEvents_OnMouseUpDataCursorEvent e)
        {
            if ((this.OnMouseUpDataCursor != null))
            {
                this.OnMouseUpDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnMouseUpLimit(object sender, IiPlotXEvents_OnMouseUpLimitEvent e)
        {
            if ((this.OnMouseUpLimit != null))
            {
                this.OnMouseUpLimit(sender, e);
            }
        }

        internal void RaiseOnOnMouseUpChannel(object sender, IiPlotXEvents_OnMouseUpChannelEvent e)
        {
            if ((this.OnMouseUpChannel != null))
            {
                this.OnMouseUpChannel(sender, e);
            }
        }

        internal void RaiseOnOnMouseUpLegend(object sender, IiPlotXEvents_OnMouseUpLegendEvent e)
        {
            if ((this.OnMouseUpLegend != null))
            {
                this.OnMouseUpLegend(sender, e);
            }
        }

        internal void RaiseOnOnMouseUpDataView(object sender, IiPlotXEvents_OnMouseUpDataViewEvent e)
        {
            if ((this.OnMouseUpDataView != null))
            {
                this.OnMouseUpDataView(sender, e);
            }
        }

        internal void RaiseOnOnMouseUpYAxis(object sender, IiPlotXEvents_OnMouseUpYAxisEvent e)
        {
            if ((this.OnMouseUpYAxis != null))
            {
                this.OnMouseUpYAxis(sender, e);
            }
        }

        internal void RaiseOnOnMouseUpXAxis(object sender, IiPlotXEvents_OnMouseUpXAxisEvent e)
        {
            if ((this.OnMouseUpXAxis != null))
            {
                this.OnMouseUpXAxis(sender, e);
            }
        }

        /// <summary>
        /// Raises the mouse-down event for annotations, separate from the mouse-up and mouse-move
        /// events for the same target.
        /// </summary>
        internal void RaiseOnOnMouseDownAnnotation(object sender, IiPlotXEvents_OnMouseDownAnnotationEvent e)
        {
            if ((this.OnMouseDownAnnotation != null))
            {
                this.OnMouseDownAnnotation(sender, e);
            }
        }

        internal void RaiseOnOnMouseDownDataCursor(object sender, IiPlotXEvents_OnMouseDownDataCursorEvent e)
        {
            if ((this.OnMouseDownDataCursor != null))
            {
                this.OnMouseDownDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnMouseDownLimit(object sender, IiPlotXEvents_OnMouseDownLimitEvent e)
        {
            if ((this.OnMouseDownLimit != null))
            {
                this.OnMouseDownLimit(sender, e);
            }
        }

        internal void RaiseOnOnMouseDownChannel(object sender, IiPlotXEvents_OnMouseDownChannelEvent e)
        {
            if ((this.OnMouseDownChannel != null))
            {
                this.OnMouseDownChannel(sender, e);
            }
        }

        internal void RaiseOnOnMouseDownLegend(object sender, IiPlotXEvents_OnMouseDownLegendEvent e)
        {
            if ((this.OnMouseDownLegend != null))
            {
                this.OnMouseDownLegend(sender, e);
            }
        }

        internal void RaiseOnOnMouseDownDataView(object sender, IiPlotXEvents_OnMouseDownDataViewEvent e)
        {
            if ((this.OnMouseDownDataView != null))
            {
                this.OnMouseDownDataView(sender, e);
            }
        }

        internal void RaiseOnOnMouseDownYAxis(object sender, IiPlotXEvents_OnMouseDownYAxisEvent e)
        {
            if ((this.OnMouseDownYAxis != null))
            {
                this.OnMouseDownYAxis(sender, e);
            }
        }

        internal void RaiseOnOnMouseDownXAxis(object sender, IiPlotXEvents_OnMouseDownXAxisEvent e)
        {
            if ((this.OnMouseDownXAxis != null))
            {
                this.OnMouseDownXAxis(sender, e);
            }
        }

        /// <summary>
        /// Raises the toolbar click itself. The before-click callback has its own method above and
        /// its own subscribers.
        /// </summary>
        internal void RaiseOnOnToolBarButtonClick(object sender, IiPlotXEvents_OnToolBarButtonClickEvent e)
        {
            if ((this.OnToolBarButtonClick != null))
            {
                this.OnToolBarButtonClick(sender, e);
            }
        }

        internal void RaiseOnOnToolBarCustomizeHint(object sender, IiPlotXEvents_OnToolBarCustomizeHintEvent e)
        {
            if ((this.OnToolBarCustomizeHint != null))
            {
                this.OnToolBarCustomizeHint(sender, e);
            }
        }

        internal void RaiseOnOnYAxisCustomizeHint(object sender, IiPlotXEvents_OnYAxisCustomizeHintEvent e)
        {
            if ((this.OnYAxisCustomizeHint != null))
            {
                this.OnYAxisCustomizeHint(sender, e);
            }
        }

        internal void RaiseOnOnXAxisCustomizeHint(object sender, IiPlotXEvents_OnXAxisCustomizeHintEvent e)
        {
            if ((this.OnXAxisCustomizeHint != null))
            {
                this.OnXAxisCustomizeHint(sender, e);
            }
        }

        /// <summary>
        /// e is passed by reference to each handler in turn, exactly as the caller supplied it;
        /// this method neither creates nor inspects it.
        /// </summary>
        internal void RaiseOnOnBeforeDataCursorUpdate(object sender, IiPlotXEvents_OnBeforeDataCursorUpdateEvent e)
        {
            if ((this.OnBeforeDataCursorUpdate != null))
            {
                this.OnBeforeDataCursorUpdate(sender, e);
            }
        }

        /// <summary>
        /// The editor notifications pass a plain EventArgs through unchanged.
        /// </summary>
        internal void RaiseOnOnAfterCloseEditor(object sender, System.EventArgs e)
        {
            if ((this.OnAfterCloseEditor != null))
            {
                this.OnAfterCloseEditor(sender, e);
            }
        }

        internal void RaiseOnOnAfterOpenEditor(object sender, System.EventArgs e)
        {
            if ((this.OnAfterOpenEditor != null))
            {
                this.OnAfterOpenEditor(sender, e);
            }
        }

        /// <summary>
        /// The data save and load notifications are raised only when the caller invokes these
        /// methods; this wrapper's SaveDataToFile and LoadDataFromFile do not call them directly.
        /// </summary>
        internal void RaiseOnOnAfterSaveData(object sender, System.EventArgs e)
        {
            if ((this.OnAfterSaveData != null))
            {
                this.OnAfterSaveData(sender, e);
            }
        }

        internal void RaiseOnOnAfterLoadData(object sender, System.EventArgs e)
        {
            if ((this.OnAfterLoadData != null))
            {
                this.OnAfterLoadData(sender, e);
            }
        }

        internal void RaiseOnOnAfterSaveProperties(object sender, System.EventArgs e)
        {
            if ((this.OnAfterSaveProperties != null))
            {
                this.OnAfterSaveProperties(sender, e);
            }
        }

        internal void RaiseOnOnYAxisMinSpanChange(object sender, IiPlotXEvents_OnYAxisMinSpanChangeEvent e)
        {
            if ((this.OnYAxisMinSpanChange != null))
            {
                this.OnYAxisMinSpanChange(sender, e);
            }
        }

        internal void RaiseOnOnXAxisMinSpanChange(object sender, IiPlotXEvents_OnXAxisMinSpanChangeEvent e)
        {
            if ((this.OnXAxisMinSpanChange != null))
            {
                this.OnXAxisMinSpanChange(sender, e);
            }
        }

        /// <summary>
        /// Raises the annotation double-click. Double-click callbacks for the other targets each
        /// have their own method below.
        /// </summary>
        internal void RaiseOnOnDblClickAnnotation(object sender, IiPlotXEvents_OnDblClickAnnotationEvent e)
        {
            if ((this.OnDblClickAnnotation != null))
            {
                this.OnDblClickAnnotation(sender, e);
            }
        }

        internal void RaiseOnOnDblClickDataPoint(object sender, IiPlotXEvents_OnDblClickDataPointEvent e)
        {
            if ((this.OnDblClickDataPoint != null))
            {
                this.OnDblClickDataPoint(sender, e);
            }
        }

        internal void RaiseOnOnDblClickDataCursor(object sender, IiPlotXEvents_OnDblClickDataCursorEvent e)
        {
            if ((this.OnDblClickDataCursor != null))
            {
                this.OnDblClickDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnDblClickLimit(object sender, IiPlotXEvents_OnDblClickLimitEvent e)
        {
            if ((this.OnDblClickLimit != null))
            {
                this.OnDblClickLimit(sender, e);
            }
        }

        internal void RaiseOnOnDblClickChannel(object sender, IiPlotXEvents_OnDblClickChannelEvent e)
        {
            if ((this.OnDblClickChannel != null))
            {
                this.OnDblClickChannel(sender, e);
            }
        }

        internal void RaiseOnOnDblClickLegend(object sender, IiPlotXEvents_OnDblClickLegendEvent e)
        {
            if ((this.OnDblClickLegend != null))
            {
                this.OnDblClickLegend(sender, e);
            }
        }

        internal void RaiseOnOnDblClickDataView(object sender, IiPlotXEvents_OnDblClickDataViewEvent e)
        {
            if ((this.OnDblClickDataView != null))
            {
                this.OnDblClickDataView(sender, e);
            }
        }

        internal void RaiseOnOnDblClickYAxis(object sender, IiPlotXEvents_OnDblClickYAxisEvent e)
        {
            if ((this.OnDblClickYAxis != null))
            {
                this.OnDblClickYAxis(sender, e);
            }
        }

        internal void RaiseOnOnDblClickXAxis(object sender, IiPlotXEvents_OnDblClickXAxisEvent e)
        {
            if ((this.OnDblClickXAxis != null))
            {
                this.OnDblClickXAxis(sender, e);
            }
        }

        /// <summary>
        /// Raises the data-cursor click. Single-click callbacks are raised only through these
        /// per-target methods, separately from the general OnClick at the end.
        /// </summary>
        internal void RaiseOnOnClickDataCursor(object sender, IiPlotXEvents_OnClickDataCursorEvent e)
        {
            if ((this.OnClickDataCursor != null))
            {
                this.OnClickDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnClickLimit(object sender, IiPlotXEvents_OnClickLimitEvent e)
        {
            if ((this.OnClickLimit != null))
            {
                this.OnClickLimit(sender, e);
            }
        }

        internal void RaiseOnOnClickChannel(object sender, IiPlotXEvents_OnClickChannelEvent e)
        {
            if ((this.OnClickChannel != null))
            {
                this.OnClickChannel(sender, e);
            }
        }

        internal void RaiseOnOnClickLegend(object sender, IiPlotXEvents_OnClickLegendEvent e)
        {
            if ((this.OnClickLegend != null))
            {
                this.OnClickLegend(sender, e);
            }
        }

        internal void RaiseOnOnClickDataView(object sender, IiPlotXEvents_OnClickDataViewEvent e)
        {
            if ((this.OnClickDataView != null))
            {
                this.OnClickDataView(sender, e);
            }
        }

        internal void RaiseOnOnClickYAxis(object sender, IiPlotXEvents_OnClickYAxisEvent e)
        {
            if ((this.OnClickYAxis != null))
            {
                this.OnClickYAxis(sender, e);
            }
        }

        internal void RaiseOnOnClickXAxis(object sender, IiPlotXEvents_OnClickXAxisEvent e)
        {
            if ((this.OnClickXAxis != null))
            {
                this.OnClickXAxis(sender, e);
            }
        }

        /// <summary>
        /// Passes the data-cursor hint arguments through unchanged; any change to the hint is left
        /// to what handlers do with e.
        /// </summary>
        internal void RaiseOnOnDataCursorCustomizeHint(object sender, IiPlotXEvents_OnDataCursorCustomizeHintEvent e)
        {
            if ((this.OnDataCursorCustomizeHint != null))
            {
                this.OnDataCursorCustomizeHint(sender, e);
            }
        }

        /// <summary>
        /// Raises the limit popup-menu event. Each popup-menu target is raised through its own
        /// method, so unrelated targets never reach this event.
        /// </summary>
        internal void RaiseOnOnPopupMenuLimit(object sender, IiPlotXEvents_OnPopupMenuLimitEvent e)
        {
            if ((this.OnPopupMenuLimit != null))
            {
                this.OnPopupMenuLimit(sender, e);
            }
        }

        internal void RaiseOnOnPopupMenuAnnotation(object sender, IiPlotXEvents_OnPopupMenuAnnotationEvent e)
        {
            if ((this.OnPopupMenuAnnotation != null))
            {
                this.OnPopupMenuAnnotation(sender, e);
            }
        }

        internal void RaiseOnOnPopupMenuLegend(object sender, IiPlotXEvents_OnPopupMenuLegendEvent e)
        {
            if ((this.OnPopupMenuLegend != null))
            {
                this.OnPopupMenuLegend(sender, e);
            }
        }

        internal void RaiseOnOnPopupMenuDataView(object sender, IiPlotXEvents_OnPopupMenuDataViewEvent e)
        {
            if ((this.OnPopupMenuDataView != null))
            {
                this.OnPopupMenuDataView(sender, e);
            }
        }

        internal void RaiseOnOnPopupMenuDataCursor(object sender, IiPlotXEvents_OnPopupMenuDataCursorEvent e)
        {
            if ((this.OnPopupMenuDataCursor != null))
            {
                this.OnPopupMenuDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnPopupMenuYAxis(object sender, IiPlotXEvents_OnPopupMenuYAxisEvent e)
        {
            if ((this.OnPopupMenuYAxis != null))
            {
                this.OnPopupMenuYAxis(sender, e);
            }
        }

        internal void RaiseOnOnPopupMenuXAxis(object sender, IiPlotXEvents_OnPopupMenuXAxisEvent e)
        {
            if ((this.OnPopupMenuXAxis != null))
            {
                this.OnPopupMenuXAxis(sender, e);
            }
        }

        internal void RaiseOnOnPopupMenuChannel(object sender, IiPlotXEvents_OnPopupMenuChannelEvent e)
        {
            if ((this.OnPopupMenuChannel != null))
            {
                this.OnPopupMenuChannel(sender, e);
            }
        }

        /// <summary>
        /// The lost-focus and got-focus callbacks for annotations are raised through these two
        /// methods, independently of each other.
        /// </summary>
        internal void RaiseOnOnLostFocusAnnotation(object sender, IiPlotXEvents_OnLostFocusAnnotationEvent e)
        {
            if ((this.OnLostFocusAnnotation != null))
            {
                this.OnLostFocusAnnotation(sender, e);
            }
        }

        internal void RaiseOnOnGotFocusAnnotation(object sender, IiPlotXEvents_OnGotFocusAnnotationEvent e)
        {
            if ((this.OnGotFocusAnnotation != null))
            {
                this.OnGotFocusAnnotation(sender, e);
            }
        }

        /// <summary>
        /// The finished notification is its own callback, distinct from
        /// OnAnnotationCoordinatesChange further down.
        /// </summary>
        internal void RaiseOnOnAnnotationCoordinatesChangeFinished(object sender, IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent e)
        {
            if ((this.OnAnnotationCoordinatesChangeFinished != null))
            {
                this.OnAnnotationCoordinatesChangeFinished(sender, e);
            }
        }

        /// <summary>
        /// Key callbacks reach the public events only through these methods, because the hidden
        /// Control methods with the same names are never called by this class.
        /// </summary>
        internal void RaiseOnOnKeyUp(object sender, IiPlotXEvents_OnKeyUpEvent e)
        {
            if ((this.OnKeyUp != null))
            {
                this.OnKeyUp(sender, e);
            }
        }

        internal void RaiseOnOnKeyDown(object sender, IiPlotXEvents_OnKeyDownEvent e)
        {
            if ((this.OnKeyDown != null))
            {
                this.OnKeyDown(sender, e);
            }
        }

        internal void RaiseOnOnKeyPress(object sender, IiPlotXEvents_OnKeyPressEvent e)
        {
            if ((this.OnKeyPress != null))
            {
                this.OnKeyPress(sender, e);
            }
        }

        internal void RaiseOnOnAnnotationCoordinatesChange(object sender, IiPlotXEvents_OnAnnotationCoordinatesChangeEvent e)
        {
            if ((this.OnAnnotationCoordinatesChange != null))
            {
                this.OnAnnotationCoordinatesChange(sender, e);
            }
        }

        /// <summary>
        /// Passes the zoom-box arguments through. This wrapper takes no action of its own before or
        /// after the handlers run.
        /// </summary>
        internal void RaiseOnOnBeforeZoomBox(object sender, IiPlotXEvents_OnBeforeZoomBoxEvent e)
        {
            if ((this.OnBeforeZoomBox != null))
            {
                this.OnBeforeZoomBox(sender, e);
            }
        }

        /// <summary>
        /// The properties load pair is raised by two separate methods, so each half fires only when
        /// the caller invokes it.
        /// </summary>
        internal void RaiseOnOnAfterLoadProperties(object sender, System.EventArgs e)
        {
            if ((this.OnAfterLoadProperties != null))
            {
                this.OnAfterLoadProperties(sender, e);
            }
        }

        internal void RaiseOnOnBeforeLoadProperties(object sender, System.EventArgs e)
        {
            if ((this.OnBeforeLoadProperties != null))
            {
                this.OnBeforeLoadProperties(sender, e);
            }
        }

        internal void RaiseOnOnLimitLine2PositionChange(object sender, IiPlotXEvents_OnLimitLine2PositionChangeEvent e)
        {
            if ((this.OnLimitLine2PositionChange != null))
            {
                this.OnLimitLine2PositionChange(sender, e);
            }
        }

        internal void RaiseOnOnLimitLine1PositionChange(object sender, IiPlotXEvents_OnLimitLine1PositionChangeEvent e)
        {
            if ((this.OnLimitLine1PositionChange != null))
            {
                this.OnLimitLine1PositionChange(sender, e);
            }
        }

        /// <summary>
        /// Lost-focus callbacks for legend, data view, data cursor, the axes and channel each have
        /// their own method, followed by the matching got-focus methods.
        /// </summary>
        internal void RaiseOnOnLostFocusLegend(object sender, IiPlotXEvents_OnLostFocusLegendEvent e)
        {
            if ((this.OnLostFocusLegend != null))
            {
                this.OnLostFocusLegend(sender, e);
            }
        }

        internal void RaiseOnOnLostFocusDataView(object sender, IiPlotXEvents_OnLostFocusDataViewEvent e)
        {
            if ((this.OnLostFocusDataView != null))
            {
                this.OnLostFocusDataView(sender, e);
            }
        }

        internal void RaiseOnOnLostFocusDataCursor(object sender, IiPlotXEvents_OnLostFocusDataCursorEvent e)
        {
            if ((this.OnLostFocusDataCursor != null))
            {
                this.OnLostFocusDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnLostFocusYAxis(object sender, IiPlotXEvents_OnLostFocusYAxisEvent e)
        {
            if ((this.OnLostFocusYAxis != null))
            {
                this.OnLostFocusYAxis(sender, e);
            }
        }

        internal void RaiseOnOnLostFocusXAxis(object sender, IiPlotXEvents_OnLostFocusXAxisEvent e)
        {
            if ((this.OnLostFocusXAxis != null))
            {
                this.OnLostFocusXAxis(sender, e);
            }
        }

        internal void RaiseOnOnLostFocusChannel(object sender, IiPlotXEvents_OnLostFocusChannelEvent e)
        {
            if ((this.OnLostFocusChannel != null))
            {
                this.OnLostFocusChannel(sender, e);
            }
        }

        internal void RaiseOnOnGotFocusLegend(object sender, IiPlotXEvents_OnGotFocusLegendEvent e)
        {
            if ((this.OnGotFocusLegend != null))
            {
                this.OnGotFocusLegend(sender, e);
            }
        }

        internal void RaiseOnOnGotFocusDataView(object sender, IiPlotXEvents_OnGotFocusDataViewEvent e)
        {
            if ((this.OnGotFocusDataView != null))
            {
                this.OnGotFocusDataView(sender, e);
            }
        }

        internal void RaiseOnOnGotFocusDataCursor(object sender, IiPlotXEvents_OnGotFocusDataCursorEvent e)
        {
            if ((this.OnGotFocusDataCursor != null))
            {
                this.OnGotFocusDataCursor(sender, e);
            }
        }

        internal void RaiseOnOnGotFocusYAxis(object sender, IiPlotXEvents_OnGotFocusYAxisEvent e)
        {
            if ((this.OnGotFocusYAxis != null))
            {
                this.OnGotFocusYAxis(sender, e);
            }
        }

        internal void RaiseOnOnGotFocusXAxis(object sender, IiPlotXEvents_OnGotFocusXAxisEvent e)
        {
            if ((this.OnGotFocusXAxis != null))
            {
                this.OnGotFocusXAxis(sender, e);
            }
        }

        internal void RaiseOnOnGotFocusChannel(object sender, IiPlotXEvents_OnGotFocusChannelEvent e)
        {
            if ((this.OnGotFocusChannel != null))
            {
                this.OnGotFocusChannel(sender, e);
            }
        }

        /// <summary>
        /// The annotation click and data-point click are raised separately from the other
        /// single-click targets above.
        /// </summary>
        internal void RaiseOnOnClickAnnotation(object sender, IiPlotXEvents_OnClickAnnotationEvent e)
        {
            if ((this.OnClickAnnotation != null))
            {
                this.OnClickAnnotation(sender, e);
            }
        }

        internal void RaiseOnOnClickDataPoint(object sender, IiPlotXEvents_OnClickDataPointEvent e)
        {
            if ((this.OnClickDataPoint != null))
            {
                this.OnClickDataPoint(sender, e);
            }
        }

        /// <summary>
        /// The print notifications are raised through separate before and after methods.
        /// </summary>
        internal void RaiseOnOnAfterPrint(object sender, System.EventArgs e)
        {
            if ((this.OnAfterPrint != null))
            {
                this.OnAfterPrint(sender, e);
            }
        }

        internal void RaiseOnOnBeforePrint(object sender, System.EventArgs e)
        {
            if ((this.OnBeforePrint != null))
            {
                this.OnBeforePrint(sender, e);
            }
        }

        /// <summary>
        /// Label customization callbacks pass e through unchanged, so any label change is carried
        /// in e by the handlers.
        /// </summary>
        internal void RaiseOnOnYAxisCustomizeLabel(object sender, IiPlotXEvents_OnYAxisCustomizeLabelEvent e)
        {
            if ((this.OnYAxisCustomizeLabel != null))
            {
                this.OnYAxisCustomizeLabel(sender, e);
            }
        }

        internal void RaiseOnOnXAxisCustomizeLabel(object sender, IiPlotXEvents_OnXAxisCustomizeLabelEvent e)
        {
            if ((this.OnXAxisCustomizeLabel != null))
            {
                this.OnXAxisCustomizeLabel(sender, e);
            }
        }

        /// <summary>
        /// Minimum and span changes per axis are four separate raise methods; a handler that needs
        /// both the minimum and the span subscribes to both events.
        /// </summary>
        internal void RaiseOnOnYAxisMinChange(object sender, IiPlotXEvents_OnYAxisMinChangeEvent e)
        {
            if ((this.OnYAxisMinChange != null))
            {
                this.OnYAxisMinChange(sender, e);
            }
        }

        internal void RaiseOnOnYAxisSpanChange(object sender, IiPlotXEvents_OnYAxisSpanChangeEvent e)
        {
            if ((this.OnYAxisSpanChange != null))
            {
                this.OnYAxisSpanChange(sender, e);
            }
        }

        internal void RaiseOnOnXAxisMinChange(object sender, IiPlotXEvents_OnXAxisMinChangeEvent e)
        {
            if ((this.OnXAxisMinChange != null))
            {
                this.OnXAxisMinChange(sender, e);
            }
        }

        internal void RaiseOnOnXAxisSpanChange(object sender, IiPlotXEvents_OnXAxisSpanChangeEvent e)
        {
            if ((this.OnXAxisSpanChange != null))
            {
                this.OnXAxisSpanChange(sender, e);
            }
        }

        /// <summary>
        /// Raises the data-cursor change event, separate from the before-update callback raised
        /// earlier.
        /// </summary>
        internal void RaiseOnOnDataCursorChange(object sender, IiPlotXEvents_OnDataCursorChangeEvent e)
        {
            if ((this.OnDataCursorChange != null))
            {
                this.OnDataCursorChange(sender, e);
            }
        }

        /// <summary>
        /// The general mouse callbacks follow; they carry the plot's own argument types, not
        /// MouseEventArgs.
        /// </summary>
        internal void RaiseOnOnMouseUp(object sender, IiPlotXEvents_OnMouseUpEvent e)
        {
            if ((this.OnMouseUp != null))
            {
                this.OnMouseUp(sender, e);
            }
        }

        internal void RaiseOnOnMouseMove(object sender, IiPlotXEvents_OnMouseMoveEvent e)
        {
            if ((this.OnMouseMove != null))
            {
                this.OnMouseMove(sender, e);
            }
        }

        internal void RaiseOnOnMouseDown(object sender, IiPlotXEvents_OnMouseDownEvent e)
        {
            if ((this.OnMouseDown != null))
            {
                this.OnMouseDown(sender, e);
            }
        }

        /// <summary>
        /// The double-click notification is plain EventArgs, like OnClick below.
        /// </summary>
        internal void RaiseOnOnDblClick(object sender, System.EventArgs e)
        {
            if ((this.OnDblClick != null))
            {
                this.OnDblClick(sender, e);
            }
        }

        /// <summary>
        /// Last of the raise methods. Declaration order has no effect on firing order, which
        /// depends only on when the caller invokes each method.
        /// </summary>
        internal void RaiseOnOnClick(object sender, System.EventArgs e)
        {
            if ((this.OnClick != null))
            {
                this.OnClick(sender, e);
            }
        }
    }
}
