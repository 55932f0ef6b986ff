// Stand-in for the plotting component's type library (iPlotLibrary), which cannot be had here.
// It holds the interfaces and enums the project's files name, with only the members they call,
// written from those callers. The renderer that implements IiPlotX is in iPlotX.cs.
using System.Runtime.CompilerServices;

namespace iPlotLibrary
{
    /// <summary>The plot: every member AxiPlotX forwards to its ocx.</summary>
    public interface IiPlotX
    {
        uint BackGroundColor { get; set; }
        bool BackGroundGradientEnabled { get; set; }
        TxiBevelStyle BorderStyle { get; set; }
        int ChannelCount { get; }
        iPlotChannelX get_Channel(int index);
        iPlotAxisX get_XAxis(int index);
        iPlotAxisX get_YAxis(int index);
        iPlotAxisX GetYAxisByName(string value);
        iPlotDataViewX get_DataView(int index);
        iPlotLegendX get_Legend(int index);
        iPlotToolBarX get_ToolBar(int index);
        int AddAnnotation();
        iPlotAnnotationX get_Annotation(int index);
        void DeleteAnnotation(int index);
        int GetAnnotationIndexByName(string value);
        void BeginUpdate();
        void EndUpdate();
        void ClearAllData();
        void SaveDataToFile(string fileName);
        void LoadDataFromFile(string fileName);
        System.Drawing.Image GetSnapShotPicture();
        void CopyToClipBoard();
        void SaveImageToJPEG(string fileName, int compression, bool progressive);
        void SaveImageToPNG(string fileName, int compression);
        void SaveImageToBitmap(string fileName);
        void SaveImageToMetaFile(string fileName);
    }

    /// <summary>The XY plot: every member AxiXYPlotX calls on its ocx, in the form it calls them.</summary>
    public interface IiXYPlotX
    {
        int DataViewZHorz { get; set; }
        int DataViewZVert { get; set; }
        bool XYAxesReverse { get; set; }
        int OuterMarginLeft { get; set; }
        int OuterMarginTop { get; set; }
        int OuterMarginRight { get; set; }
        int OuterMarginBottom { get; set; }
        TxPrinterOrientation PrintOrientation { get; set; }
        double PrintMarginLeft { get; set; }
        double PrintMarginTop { get; set; }
        double PrintMarginRight { get; set; }
        double PrintMarginBottom { get; set; }
        bool PrintShowDialog { get; set; }
        int UpdateFrameRate { get; set; }
        uint BackGroundColor { get; set; }
        TxiBevelStyle BorderStyle { get; set; }
        bool AutoFrameRate { get; set; }
        int XAxisCount { get; }
        int YAxisCount { get; }
        int LegendCount { get; }
        int ToolBarCount { get; }
        int DataViewCount { get; }
        int ChannelCount { get; }
        bool HintsShow { get; set; }
        int HintsPause { get; set; }
        int HintsHidePause { get; set; }
        bool TitleVisible { get; set; }
        string TitleText { get; set; }
        double TitleMargin { get; set; }
        stdole.IFontDisp TitleFont { get; set; }
        uint TitleFontColor { get; set; }
        int AnnotationCount { get; }
        bool UserCanEditObjects { get; set; }
        string LogFileName { get; set; }
        int LogBufferSize { get; set; }
        bool LoggingActive { get; }
        int ComponentHandle { get; }
        int DataCursorCount { get; }
        int LimitCount { get; }
        int LabelCount { get; }
        bool OptionSaveAllProperties { get; set; }
        stdole.IFontDisp HintsFont { get; set; }
        uint HintsFontColor { get; set; }
        stdole.IFontDisp AnnotationDefaultFont { get; set; }
        uint AnnotationDefaultFontColor { get; set; }
        TxBrushStyle AnnotationDefaultBrushStlye { get; set; }
        uint AnnotationDefaultBrushColor { get; set; }
        TxPenStyle AnnotationDefaultPenStlye { get; set; }
        uint AnnotationDefaultPenColor { get; set; }
        int AnnotationDefaultPenWidth { get; set; }
        int Width { get; set; }
        int Height { get; set; }
        bool UserCanAddRemoveChannels { get; set; }
        bool Visible { get; set; }
        bool Enabled { get; set; }
        TxiPlotFormStyle EditorFormStyle { get; set; }
        TxiPlotExportFormat CopyToClipBoardFormat { get; set; }
        string PrintDocumentName { get; set; }
        string PrinterName { get; set; }
        bool ClipAnnotationsToAxes { get; set; }
        bool BackGroundGradientEnabled { get; set; }
        TxiFillDirection BackGroundGradientDirection { get; set; }
        uint BackGroundGradientStartColor { get; set; }
        uint BackGroundGradientStopColor { get; set; }
        int TableCount { get; }
        TxiPlotDataFileColumnSeparator DataFileColumnSeparator { get; set; }
        TxiPlotDataFileFormat DataFileFormat { get; set; }
        string LastPropertiesFileName { get; }
        string LastDataFileName { get; }
        TxiPlotReferenceType AnnotationDefaultReference { get; set; }
        TxiPlotReferenceIndividual AnnotationDefaultReferencePositionX { get; set; }
        TxiPlotReferenceIndividual AnnotationDefaultReferencePositionY { get; set; }
        TxiPlotReferenceIndividual AnnotationDefaultReferenceSizeX { get; set; }
        TxiPlotReferenceIndividual AnnotationDefaultReferenceSizeY { get; set; }
        iXYPlotChannelX GetChannelByName(string value);
        iXYPlotChannelX get_Channel(int index);
        void RefreshLayoutManager();
        void SaveImageToPNG(string fileName, int compression);
        object GetBytesPNG(int compression);
        iPlotAnnotationX GetAnnotationByName(string value);
        iPlotLabelX GetLabelByName(string value);
        iPlotLimitX GetLimitByName(string value);
        iPlotDataCursorX GetDataCursorByName(string value);
        iPlotDataViewX GetDataViewByName(string value);
        iPlotAxisX GetYAxisByName(string value);
        iPlotAxisX GetXAxisByName(string value);
        iPlotTableX GetTableByName(string value);
        iPlotLegendX GetLegendByName(string value);
        iPlotToolBarX GetToolBarByName(string value);
        int GetTableIndexByName(string value);
        int GetLimitIndexByName(string value);
        int GetLabelIndexByName(string value);
        int GetDataCursorIndexByName(string value);
        int GetAnnotationIndexByName(string value);
        int GetLegendIndexByName(string value);
        int GetToolBarIndexByName(string value);
        int GetDataViewIndexByName(string value);
        void ImageListAdd(int imageListIndex, stdole.IPictureDisp aPicture);
        void TransferChannelData(int sourceChannelIndex, int destinationChannelIndex, int startIndex, int stopIndex);
        void ReCalcLayout();
        void RemoveAllTables();
        void DeleteTable(int index);
        int AddTable();
        iPlotTableX get_Table(int index);
        void ImageListLoadFromResourceName(int imageListIndex, uint instance, string resName);
        void ImageListLoadFromResourceID(int imageListIndex, uint instance, int resID);
        void ImageListClear(int imageListIndex);
        void iPaintToDC(int x, int y, bool transparent, int dC);
        void LoadAnnotationsFromFile(string fileName);
        void SaveAnnotationsToFile(string fileName);
        int GetObjectPointer();
        object GetBytesJPEG(int compression, bool progressive);
        void RemoveAllLabels();
        void DeleteLabel(int index);
        int AddLabel();
        iPlotLabelX get_Labels(int index);
        string GetTranslationReplacementString(int index);
        string GetTranslationOriginalString(int index);
        int TranslationCount();
        int AddTranslation(string originalString, string replacementString);
        void DeleteTranslation(int index);
        void RemoveAllTranslations();
        void LoadTranslationsFromFile(string fileName);
        void SaveTranslationsToFile(string fileName);
        void SaveImageToJPEG(string fileName, int compression, bool progressive);
        void SaveImageToMetaFile(string fileName);
        void SaveImageToBitmap(string fileName);
        void RemoveAllLimits();
        void DeleteLimit(int index);
        int AddLimit();
        iPlotLimitX get_Limit(int index);
        void RemoveAllDataCursors();
        void DeleteDataCursor(int index);
        int AddDataCursor();
        iPlotDataCursorX get_DataCursor(int index);
        void LogDeactivate();
        void LogActivate(bool append);
        void LoadDataFromFile(string fileName);
        void SaveDataToFile(string fileName);
        void LoadPropertiesFromFile(string fileName);
        void SavePropertiesToFile(string fileName);
        double GetNow();
        void AddDataArray(double xValue, object data);
        void ClearAllData();
        void Unlock();
        void Lock();
        void EndUpdate();
        void BeginUpdate();
        void RepaintAll();
        stdole.IPictureDisp GetSnapShotPicture();
        void Save();
        void CopyToClipBoard();
        void PrintChart();
        int GetYAxisIndexByName(string value);
        int GetXAxisIndexByName(string value);
        int GetChannelIndexByName(string value);
        iPlotAnnotationX get_Annotation(int index);
        int AddAnnotation();
        void DeleteAnnotation(int index);
        void RemoveAllAnnotations();
        void ShowPropertyEditor();
        void DeleteDataView(int index);
        void DeleteChannel(int index);
        void DeleteYAxis(int index);
        void DeleteXAxis(int index);
        void DeleteLegend(int index);
        void DeleteToolBar(int index);
        void RemoveAllChannels();
        void RemoveAllDataViews();
        void RemoveAllToolBars();
        void RemoveAllLegends();
        void RemoveAllYAxes();
        void RemoveAllXAxes();
        int AddChannel();
        int AddDataView();
        int AddToolBar();
        int AddLegend();
        int AddYAxis();
        int AddXAxis();
        void EnableAllTracking();
        void DisableAllTracking();
        void EnableLayoutManager();
        void DisableLayoutManager();
        iPlotDataViewX get_DataView(int index);
        iPlotToolBarX get_ToolBar(int index);
        iPlotLegendX get_Legend(int index);
        iPlotAxisX get_YAxis(int index);
        iPlotAxisX get_XAxis(int index);
        void AboutBox();
    }

    public interface iPlotChannelX
    {
        string Name { get; }
        /// <summary>OLE colour 0x00BBGGRR.</summary>
        uint Color { get; set; }
        bool Visible { get; set; }
        string YAxisName { get; }
        int Count { get; }
        bool MarkersVisible { get; set; }
        /// <summary>Shows a marker on the data point at this index.</summary>
        [IndexerName("DataMarkerShow")]
        bool this[int index] { get; set; }
        void AddXY(double x, double y);
        void Clear();
        /// <summary>Writes into y the channel's value at x, interpolated linearly between the
        /// stored points; y is left as it is when x lies outside them.</summary>
        void GetYInterpolated(double x, ref double y);
    }

    public interface iXYPlotChannelX { }

    public interface iPlotAxisX
    {
        string Name { get; }
        double Min { get; set; }
        double Span { get; set; }
        bool Visible { get; set; }
        uint LabelsFontColor { get; set; }
        uint ScaleLinesColor { get; set; }
        uint TitleFontColor { get; set; }
        double PixelsToPosition(int value);
        int PositionToPixels(double value);
        /// <summary>0 gives Min, 1 gives Min + Span.</summary>
        double PercentToPosition(double value);
        void ZoomToFit();
    }

    /// <summary>Position percent runs from 0 (left, bottom) to 100 (right, top) of the data view.</summary>
    public interface iPlotDataViewX
    {
        uint GridLineColor { get; set; }
        uint GridLineXMinorColor { get; set; }
        uint GridLineYMinorColor { get; set; }
        string GridYAxisName { get; set; }
        double PixelsXToPositionPercent(int value);
        double PixelsYToPositionPercent(int value);
        int PositionPercentToPixelsX(double value);
        int PositionPercentToPixelsY(double value);
    }

    public interface iPlotLegendX
    {
        bool Visible { get; set; }
        uint FontColor { get; set; }
    }

    public interface iPlotToolBarX
    {
        bool Visible { get; set; }
        void DoButtonClickResume();
    }

    public interface iPlotAnnotationX
    {
        string Name { get; set; }
        TxiPlotAnnotationStyle Style { get; set; }
        TxiPlotReferenceType Reference { get; set; }
        string ChannelName { get; set; }
        double X { get; set; }
        double Y { get; set; }
        double X2 { get; set; }
        double Y2 { get; set; }
        double Width { get; set; }
        double Height { get; set; }
        string Text { get; set; }
        uint PenColor { get; set; }
        TxPenStyle PenStyle { get; set; }
        int PenWidth { get; set; }
        uint BrushColor { get; set; }
        TxBrushStyle BrushStyle { get; set; }
        uint FontColor { get; set; }
        TxiAlignmentHorizontal TextHorzAlignment { get; set; }
        TxiAlignmentVertical TextVertAlignment { get; set; }
        int Layer { get; set; }
        bool UserCanMove { get; set; }
        bool UserCanSize { get; set; }
        bool Visible { get; set; }
        int PositionXToPixels(double value);
        int PositionYToPixels(double value);
    }

    public interface iPlotDataCursorX { }
    public interface iPlotLimitX { }
    public interface iPlotLabelX { }
    public interface iPlotTableX { }

    /// <summary>The component's event sink: exactly the callbacks AxiPlotXEventMulticaster implements.</summary>
    public interface IiPlotXEvents
    {
        void OnBeforeToolBarButtonClick(int index, TxiPlotToolBarButtonType buttonType, ref bool cancel);
        void OnYAxisMinSpanChangeFinished(int index, double oldMin, double oldSpan, double newMin, double newSpan);
        void OnXAxisMinSpanChangeFinished(int index, double oldMin, double oldSpan, double newMin, double newSpan);
        void OnAfterPaint();
        void OnMouseMoveAnnotation(int index, short shift, int x, int y);
        void OnMouseMoveDataCursor(int index, short shift, int x, int y);
        void OnMouseMoveLimit(int index, short shift, int x, int y);
        void OnMouseMoveChannel(int index, short shift, int x, int y);
        void OnMouseMoveLegend(int index, short shift, int x, int y);
        void OnMouseMoveDataView(int index, short shift, int x, int y);
        void OnMouseMoveYAxis(int index, short shift, int x, int y);
        void OnMouseMoveXAxis(int index, short shift, int x, int y);
        void OnMouseUpAnnotation(int index, short button, short shift, int x, int y);
        void OnMouseUpDataCursor(int index, short button, short shift, int x, int y);
        void OnMouseUpLimit(int index, short button, short shift, int x, int y);
        void OnMouseUpChannel(int index, short button, short shift, int x, int y);
        void OnMouseUpLegend(int index, short button, short shift, int x, int y);
        void OnMouseUpDataView(int index, short button, short shift, int x, int y);
        void OnMouseUpYAxis(int index, short button, short shift, int x, int y);
        void OnMouseUpXAxis(int index, short button, short shift, int x, int y);
        void OnMouseDownAnnotation(int index, short button, short shift, int x, int y);
        void OnMouseDownDataCursor(int index, short button, short shift, int x, int y);
        void OnMouseDownLimit(int index, short button, short shift, int x, int y);
        void OnMouseDownChannel(int index, short button, short shift, int x, int y);
        void OnMouseDownLegend(int index, short button, short shift, int x, int y);
        void OnMouseDownDataView(int index, short button, short shift, int x, int y);
        void OnMouseDownYAxis(int index, short button, short shift, int x, int y);
        void OnMouseDownXAxis(int index, short button, short shift, int x, int y);
        void OnToolBarButtonClick(int index, TxiPlotToolBarButtonType buttonType);
        void OnToolBarCustomizeHint(int index, ref string aText);
        void OnYAxisCustomizeHint(int index, ref string aText);
        void OnXAxisCustomizeHint(int index, ref string aText);
        void OnBeforeDataCursorUpdate(int index);
        void OnAfterCloseEditor();
        void OnAfterOpenEditor();
        void OnAfterSaveData();
        void OnAfterLoadData();
        void OnAfterSaveProperties();
        void OnYAxisMinSpanChange(int index, double oldMin, double oldSpan, double newMin, double newSpan);
        void OnXAxisMinSpanChange(int index, double oldMin, double oldSpan, double newMin, double newSpan);
        void OnDblClickAnnotation(int index);
        void OnDblClickDataPoint(int channelIndex, int dataIndex);
        void OnDblClickDataCursor(int index);
        void OnDblClickLimit(int index);
        void OnDblClickChannel(int index);
        void OnDblClickLegend(int index);
        void OnDblClickDataView(int index);
        void OnDblClickYAxis(int index);
        void OnDblClickXAxis(int index);
        void OnClickDataCursor(int index);
        void OnClickLimit(int index);
        void OnClickChannel(int index);
        void OnClickLegend(int index);
        void OnClickDataView(int index);
        void OnClickYAxis(int index);
        void OnClickXAxis(int index);
        void OnDataCursorCustomizeHint(int index, ref string aText);
        void OnPopupMenuLimit(int index, ref bool cancel, int screenX, int screenY);
        void OnPopupMenuAnnotation(int index, ref bool cancel, int screenX, int screenY);
        void OnPopupMenuLegend(int index, ref bool cancel, int screenX, int screenY);
        void OnPopupMenuDataView(int index, ref bool cancel, int screenX, int screenY);
        void OnPopupMenuDataCursor(int index, ref bool cancel, int screenX, int screenY);
        void OnPopupMenuYAxis(int index, ref bool cancel, int screenX, int screenY);
        void OnPopupMenuXAxis(int index, ref bool cancel, int screenX, int screenY);
        void OnPopupMenuChannel(int index, ref bool cancel, int screenX, int screenY);
        void OnLostFocusAnnotation(int index);
        void OnGotFocusAnnotation(int index);
        void OnAnnotationCoordinatesChangeFinished(int index);
        void OnKeyUp(ref short key, short shift);
        void OnKeyDown(ref short key, short shift);
        void OnKeyPress(ref short key);
        void OnAnnotationCoordinatesChange(int index);
        void OnBeforeZoomBox(ref int left, ref int top, ref int right, ref int bottom, ref bool cancel);
        void OnAfterLoadProperties();
        void OnBeforeLoadProperties();
        void OnLimitLine2PositionChange(int index, double oldValue, double newValue);
        void OnLimitLine1PositionChange(int index, double oldValue, double newValue);
        void OnLostFocusLegend(int index);
        void OnLostFocusDataView(int index);
        void OnLostFocusDataCursor(int index);
        void OnLostFocusYAxis(int index);
        void OnLostFocusXAxis(int index);
        void OnLostFocusChannel(int index);
        void OnGotFocusLegend(int index);
        void OnGotFocusDataView(int index);
        void OnGotFocusDataCursor(int index);
        void OnGotFocusYAxis(int index);
        void OnGotFocusXAxis(int index);
        void OnGotFocusChannel(int index);
        void OnClickAnnotation(int index);
        void OnClickDataPoint(int channelIndex, int dataIndex);
        void OnAfterPrint();
        void OnBeforePrint();
        void OnYAxisCustomizeLabel(int index, double value, ref string aLabel);
        void OnXAxisCustomizeLabel(int index, double value, ref string aLabel);
        void OnYAxisMinChange(int index, double oldValue, double newValue);
        void OnYAxisSpanChange(int index, double oldValue, double newValue);
        void OnXAxisMinChange(int index, double oldValue, double newValue);
        void OnXAxisSpanChange(int index, double oldValue, double newValue);
        void OnDataCursorChange(int index);
        void OnMouseUp(short button, short shift, int x, int y);
        void OnMouseMove(short shift, int x, int y);
        void OnMouseDown(short button, short shift, int x, int y);
        void OnDblClick();
        void OnClick();
    }

    /// <summary>The XY plot's event sink: the same callbacks, which AxiXYPlotXEventMulticaster implements.</summary>
    public interface IiXYPlotXEvents : IiPlotXEvents { }

    // The files name several members for one thing; such names share one value.
    public enum TxiPlotAnnotationStyle
    {
        aiaText = 0, ipaSE_SingleText = 0,
        /// <summary>A line from (X, Y) to (X2, Y2).</summary>
        aiaLine = 1, iptasSeries = 1, ipaSE_None = 1,
        /// <summary>A filled box holding Text, centred on (X, Y); Width and Height, when set, give its size.</summary>
        aiaRectangle = 2, iptasRectangle = 2, iPlotAnnotation_Text_Rectangle = 2,
        /// <summary>A line across the data view at Y.</summary>
        iptasHorizontalLine = 3, iPlotAnnotation_Line_Hor = 3,
        /// <summary>A line down the data view at X.</summary>
        iptasVerticalLine = 4, iPlotAnnotation_Line_Vert = 4,
    }

    /// <summary>Which scale X (and X2, Width) and Y (and Y2, Height) of an annotation are in: the
    /// annotation's channel's axes, or position percent of the data view (0 to 100).</summary>
    public enum TxiPlotReferenceType
    {
        /// <summary>X on the channel's X axis, Y on the channel's Y axis.</summary>
        aiReferToChannel = 0, iprtChannelY = 0, iprtRelation = 0,
        /// <summary>X on the channel's X axis, Y in data view percent.</summary>
        iprtView = 1, iprtAbsolute = 1,
        /// <summary>X in data view percent, Y on the channel's Y axis.</summary>
        iprtViewLeft = 2, iprtManual = 2,
        /// <summary>X and Y in data view percent.</summary>
        iPlotReference_ByAxes = 3,
    }

    public enum TxiAlignmentHorizontal { iptahLeft = 0, ipahLeft = 0, iPlotTextAlignmentHorzLeft = 0, aiaHCenter = 1 }
    public enum TxiAlignmentVertical { aiaVCenter = 0 }
    public enum TxiPlotToolBarButtonType { bsResume, bsPause, bsZoomBox, bsZoomIn, bsZoomOut }
    public enum TxiBevelStyle { bsNone }
    public enum TxBrushStyle { bsSolid }
    public enum TxPenStyle { psSolid }
    public enum TxPrinterOrientation { }
    public enum TxiFillDirection { }
    public enum TxiPlotDataFileColumnSeparator { }
    public enum TxiPlotDataFileFormat { }
    public enum TxiPlotExportFormat { }
    public enum TxiPlotFormStyle { }
    public enum TxiPlotReferenceIndividual { }
}

// The OLE font and picture types the XY plot's interface passes.
namespace stdole
{
    public interface IFontDisp { }
    /// <summary>
    /// Empty in this stub, unlike stdole's IPictureDisp, which exposes the picture's Handle, hPal,
    /// Type, Width and Height and a Render method.
    /// </summary>
    public interface IPictureDisp { }
}
