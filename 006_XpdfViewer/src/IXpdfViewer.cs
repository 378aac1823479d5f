/*
 * Declares, as a COM import, the surface through which managed code drives the PDF viewer control.
 * It covers document loading, paging, scrolling and zoom, selection and text extraction, regions
 * and highlights, outlines, layers, embedded files, printing, and rendering pages to pictures or
 * BMP files. Outlines, layers, regions and annotations are passed around as int handles: one
 * member returns a handle and others take it back. Multi-value results come through out
 * parameters. The display*, find2*, image*, err* and errCat* groups are read-only int properties,
 * so their values come from the control at run time and none are fixed here.
 */
using System.Runtime.InteropServices;

namespace XpdfViewer
{
    /// <summary>
    /// The control's dispatch interface: the members AxXpdfViewer calls on it. Its own IID from the
    /// type library is not among these files, so it carries IDispatch's, which the control answers
    /// with its default dispatch interface, this one. Calls go through IDispatch::Invoke, properties
    /// by the DispIds the wrapper gives them, methods (given none there) by name. mouseCursor and
    /// mouseLinkCursor take an OLE picture, hence the stdole package.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("00020400-0000-0000-C000-000000000046")]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IXpdfViewer
    {
        /// <summary>
        /// Read-only and string-typed, so the control reports its own version text and a caller
        /// cannot set it.
        /// </summary>
        [DispId(190)]
        string componentVersion { get; }
        [DispId(1)]
        bool enableHyperlinks { get; set; }
        [DispId(219)]
        bool enableExternalHyperlinks { get; set; }
        [DispId(2)]
        bool enableSelect { get; set; }
        [DispId(204)]
        bool enableTouchPan { get; set; }
        [DispId(205)]
        bool enableTouchZoom { get; set; }
        [DispId(72)]
        bool enableBeeps { get; set; }
        [DispId(55)]
        bool enableKeyEvents { get; set; }
        [DispId(69)]
        bool keyPassthrough { get; set; }
        [DispId(56)]
        bool enableMouseEvents { get; set; }
        /// <summary>
        /// Typed short, unlike the bool enable* flags around it, so it carries a numeric value
        /// rather than an on/off switch.
        /// </summary>
        [DispId(109)]
        short enableMouseBtnEvents { get; set; }
        [DispId(110)]
        bool enableMouseMoveEvents { get; set; }
        [DispId(143)]
        bool enableMouseWheelEvents { get; set; }
        [DispId(62)]
        bool showScrollbars { get; set; }
        [DispId(93)]
        bool showBorder { get; set; }
        [DispId(122)]
        bool showPasswordDialog { get; set; }
        [DispId(95)]
        bool reverseVideo { get; set; }
        /// <summary>
        /// Set-only, so a cursor assigned here cannot be read back through this interface. The "2"
        /// forms below take a plain object instead of an IPicture.
        /// </summary>
        [DispId(103)]
        stdole.IPicture mouseCursor { set; }
        [DispId(216)]
        object mouseCursor2 { set; }
        [DispId(142)]
        stdole.IPicture mouseLinkCursor { set; }
        [DispId(217)]
        object mouseLinkCursor2 { set; }
        [DispId(104)]
        bool incrementalHTTP { get; set; }
        /// <summary>
        /// Declared as a 32-bit int rather than IntPtr, so any conversion to a window handle type
        /// is up to the caller.
        /// </summary>
        [DispId(117)]
        int windowHandle { get; }
        [DispId(6)]
        int numPages { get; }
        /// <summary>
        /// currentPage can be set to navigate, while midPage just below is read-only and only
        /// reports a position.
        /// </summary>
        [DispId(7)]
        int currentPage { get; set; }
        [DispId(223)]
        int midPage { get; }
        [DispId(79)]
        int scrollX { get; }
        [DispId(80)]
        int scrollY { get; }
        /// <summary>
        /// zoom is the only settable zoom value here. zoomPercent, zoomPage, zoomWidth and
        /// zoomHeight are read-only doubles.
        /// </summary>
        [DispId(14)]
        double zoom { get; set; }
        [DispId(70)]
        double zoomPercent { get; }
        [DispId(17)]
        double zoomPage { get; }
        [DispId(18)]
        double zoomWidth { get; }
        [DispId(192)]
        double zoomHeight { get; }
        [DispId(19)]
        int rotate { get; set; }
        /// <summary>
        /// Both the bool continuousMode and the int displayMode are settable. The display*
        /// properties that follow are read-only ints fetched from the control.
        /// </summary>
        [DispId(92)]
        bool continuousMode { get; set; }
        [DispId(193)]
        int displayMode { get; set; }
        [DispId(194)]
        int displaySingle { get; }
        [DispId(195)]
        int displayContinuous { get; }
        [DispId(196)]
        int displaySideBySideSingle { get; }
        [DispId(197)]
        int displaySideBySideContinuous { get; }
        [DispId(198)]
        int displayHorizontalContinuous { get; }
        [DispId(106)]
        bool enableRedraw { get; set; }
        [DispId(191)]
        double pdfVersion { get; }
        [DispId(24)]
        int numRegions { get; }
        [DispId(53)]
        bool okToPrint { get; }
        [DispId(57)]
        bool shrinkToPrintable { get; set; }
        [DispId(121)]
        int printForceGDI { get; set; }
        [DispId(178)]
        bool printForceImage { get; set; }
        [DispId(83)]
        bool printRawSpoolFile { get; set; }
        [DispId(119)]
        bool printForceMono { get; set; }
        [DispId(161)]
        int printHDPI { get; set; }
        [DispId(162)]
        int printVDPI { get; set; }
        [DispId(179)]
        int printBin { get; set; }
        [DispId(180)]
        int printPaper { get; set; }
        [DispId(200)]
        bool printEmulatedMultiCopy { get; set; }
        /// <summary>
        /// Read-only int, in the same style as the constant groups, and not settable by the caller.
        /// </summary>
        [DispId(71)]
        int printOverlayUnder { get; }
        [DispId(127)]
        int imageMono { get; }
        [DispId(128)]
        int imageGray { get; }
        [DispId(129)]
        int imageRGB { get; }
        [DispId(32)]
        bool okToExtractText { get; }
        [DispId(33)]
        string textEncoding { get; set; }
        [DispId(199)]
        bool discardDiagonalText { get; set; }
        /// <summary>
        /// find2 below takes its options as one int flags argument, and these read-only values come
        /// from the control rather than being written as literals.
        /// </summary>
        [DispId(100)]
        int find2Backward { get; }
        [DispId(101)]
        int find2CaseSensitive { get; }
        [DispId(102)]
        int find2Next { get; }
        [DispId(105)]
        int find2OnePageOnly { get; }
        [DispId(164)]
        int find2WholeWord { get; }
        /// <summary>
        /// Error codes read from the control. The errCat* group starting at 175 is a separate set
        /// of read-only ints.
        /// </summary>
        [DispId(43)]
        int errOpenFile { get; }
        [DispId(44)]
        int errBadCatalog { get; }
        [DispId(45)]
        int errDamaged { get; }
        [DispId(46)]
        int errEncrypted { get; }
        [DispId(47)]
        int errHighlightFile { get; }
        [DispId(48)]
        int errBadPrinter { get; }
        [DispId(49)]
        int errPrinting { get; }
        [DispId(50)]
        int errPermission { get; }
        [DispId(54)]
        int errBadPageNum { get; }
        [DispId(88)]
        int errFileIO { get; }
        [DispId(132)]
        int errBusy { get; }
        [DispId(165)]
        int errCatSyntaxWarning { get; }
        [DispId(166)]
        int errCatSyntaxError { get; }
        [DispId(167)]
        int errCatConfig { get; }
        [DispId(168)]
        int errCatIO { get; }
        [DispId(169)]
        int errCatNotAllowed { get; }
        [DispId(170)]
        int errCatUnimplemented { get; }
        [DispId(171)]
        int errCatInternal { get; }
        /// <summary>
        /// Carries no DispId attribute, unlike every property above it, so the runtime resolves it
        /// by name like the methods below. Typed uint.
        /// </summary>
        uint matteColor { get; set; }
        /// <summary>
        /// Maps an index to a layer handle, which the getLayer* calls that follow take as their
        /// layerHandle argument.
        /// </summary>
        int getLayer(int idx);
        string getLayerName(int layerHandle);
        bool getLayerVisibility(int layerHandle);
        void setLayerVisibility(int layerHandle, bool visibility);
        int getLayerViewState(int layerHandle);
        int getLayerPrintState(int layerHandle);
        /// <summary>
        /// Returns the root handle of the layer order tree. Each node is either a name or a layer
        /// (getLayerOrderIsName) and is walked through getLayerOrderNumChildren and
        /// getLayerOrderChild.
        /// </summary>
        int getLayerOrderRoot();
        bool getLayerOrderIsName(int orderHandle);
        string getLayerOrderName(int orderHandle);
        int getLayerOrderLayer(int orderHandle);
        int getLayerOrderNumChildren(int orderHandle);
        int getLayerOrderChild(int orderHandle, int idx);
        /// <summary>
        /// Embedded files are addressed by index alone, with no handle. saveEmbeddedFile writes the
        /// chosen one to the given path.
        /// </summary>
        int getNumEmbeddedFiles();
        string getEmbeddedFileName(int idx);
        void saveEmbeddedFile(int idx, string fileName);
        void setPhysicalLayoutTextMode();
        void setTableLayoutTextMode();
        /// <summary>
        /// extractText takes only a rectangle, while extractTextFromPage also names the page the
        /// rectangle lies on.
        /// </summary>
        string extractText(double x0, double y0, double x1, double y1);
        string extractTextFromPage(int page, double x0, double y0, double x1, double y1);
        string getSelectedText();
        void copySelection();
        void find(string text);
        void findNext(string text);
        /// <summary>
        /// Unlike find and findNext, which return nothing, find2 returns a bool and takes an int
        /// flags value.
        /// </summary>
        bool find2(string text, int flags);
        bool hasPageLabels();
        string getPageLabelFromPageNum(int pageNum);
        int getPageNumFromPageLabel(string pageLabel);
        /// <summary>
        /// The outline is a tree of int handles walked with getOutlineNumChildren and
        /// getOutlineChild. The other getOutline* calls and gotoOutlineTarget read or act on a
        /// single node.
        /// </summary>
        int getOutlineNumChildren(int outlineHandle);
        int getOutlineChild(int outlineHandle, int idx);
        string getOutlineTitle(int outlineHandle);
        bool getOutlineStartsOpen(int outlineHandle);
        int getOutlineTargetPage(int outlineHandle);
        void gotoOutlineTarget(int outlineHandle);
        int getNumLayers();
        /// <summary>
        /// Takes both a GDI font (name, bold, italic) and a separate PostScript font name for one
        /// overlay string, plus a uint color, a size, a position, an angle and int flags.
        /// </summary>
        void addPrintOverlayText(string text, string gdiFontName, bool gdiBold, bool gdiItalic, string psFontName, uint color, int size, double x, double y, int angle, int flags);
        void clearPrintOverlayText();
        bool printWithDialog();
        bool printSilently();
        /// <summary>
        /// print3 repeats print2's arguments and adds a copy count and a printer name at the end.
        /// </summary>
        bool print2(bool showDialog, int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate);
        bool print3(bool showDialog, int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate, int nCopies, string printer);
        /// <summary>
        /// startPrintJob holds the dialog, copy and printer choices, while printToJob carries only
        /// the page range and geometry, the same fields print2 takes after showDialog.
        /// </summary>
        void startPrintJob(bool showDialog, int nCopies, string printer);
        void printToJob(int firstPage, int lastPage, double llx, double lly, double urx, double ury, double xScale, double yScale, double xOffset, double yOffset, int rotate);
        void finishPrintJob();
        /// <summary>
        /// Printers are listed by index. Bins and papers are then listed per printer by its name
        /// string, each with an int ID and a display name.
        /// </summary>
        int getNumPrinters();
        string getPrinterName(int printerIdx);
        int getNumPrinterBins(string printerName);
        int getPrinterBinID(string printerName, int binIdx);
        string getPrinterBinName(string printerName, int binIdx);
        int getNumPrinterPapers(string printerName);
        int getPrinterPaperID(string printerName, int paperIdx);
        string getPrinterPaperName(string printerName, int paperIdx);
        /// <summary>
        /// Returns a plain object, so the caller has to cast the result. The "2" forms add an int
        /// color argument.
        /// </summary>
        object convertPageToPicture(int page, double dpi);
        object convertPageToPicture2(int page, double dpi, int color);
        object convertRegionToPicture(int page, double x0, double y0, double x1, double y1, double dpi);
        object convertRegionToPicture2(int page, double x0, double y0, double x1, double y1, double dpi, int color);
        /// <summary>
        /// These write the rendered page or region to fileName instead of returning it.
        /// </summary>
        void convertPageToBMP(int page, double dpi, string fileName);
        void convertPageToBMP2(int page, double dpi, int color, string fileName);
        void convertRegionToBMP(int page, double x0, double y0, double x1, double y1, double dpi, string fileName);
        void convertRegionToBMP2(int page, double x0, double y0, double x1, double y1, double dpi, int color, string fileName);
        /// <summary>
        /// Returns an int region handle. Colors go in as uint here, but getRegionInfo below hands
        /// them back as int out values.
        /// </summary>
        int addRegion(int pageNum, double x0, double y0, double x1, double y1, uint color, uint selectColor, bool selectable, string label);
        void setRegionLabel(int regionHandle, string label);
        void setRegionResizable(int regionHandle, bool resizable);
        void deleteRegion(int regionHandle);
        void deleteAllRegions();
        int getRegion(int idx);
        /// <summary>
        /// Returns a bool alongside the handle through an out parameter.
        /// </summary>
        bool getSelectedRegion(out int regionHandle);
        void setSelectedRegion(int regionHandle);
        void makeRegionVisible(int regionHandle);
        void getRegionInfo(int regionHandle, out int pageNum, out double x0, out double y0, out double x1, out double y1, out int color, out int selectColor, out string label);
        /// <summary>
        /// Highlights load from a file name, a stream object or a URL. Each "2" form adds a select
        /// color and a selectable flag.
        /// </summary>
        void loadHighlightFile(string fileName, uint color);
        void loadHighlightFile2(string fileName, uint color, uint selectColor, bool selectable);
        void loadHighlightStream(object streamObj, uint color);
        void loadHighlightStream2(object streamObj, uint color, uint selectColor, bool selectable);
        void loadHighlightURL(string url, uint color);
        void loadHighlightURL2(string url, uint color, uint selectColor, bool selectable);
        /// <summary>
        /// The "2" forms add a page: convertWindowToPDFCoords2 returns one, and
        /// convertPDFToWindowCoords2 takes one. The page-less convertWindowToPDFCoords is declared
        /// further down.
        /// </summary>
        void convertWindowToPDFCoords2(int winX, int winY, out int page, out double pdfX, out double pdfY);
        void convertPDFToWindowCoords(double pdfX, double pdfY, out int winX, out int winY);
        void convertPDFToWindowCoords2(int page, double pdfX, double pdfY, out int winX, out int winY);
        /// <summary>
        /// Takes a window rectangle and returns the first and last page it covers through out
        /// parameters.
        /// </summary>
        void getWindowPageRange(int left, int top, int right, int bottom, out int firstPage, out int lastPage);
        string getInfoString(string field);
        /// <summary>
        /// Each bound of a named page box is read through its own call, with the box named by a
        /// string. getPageBounds returns all four at once.
        /// </summary>
        double getPageBoxXMin(int page, string box);
        double getPageBoxYMin(int page, string box);
        double getPageBoxXMax(int page, string box);
        double getPageBoxYMax(int page, string box);
        double getPageWidth(int page);
        double getPageHeight(int page);
        void getPageBounds(int page, out double xMin, out double yMin, out double xMax, out double yMax);
        int getPageRotation(int page);
        double getPageUserUnit(int page);
        string getFormType2();
        /// <summary>
        /// Returns a bool with the rectangle in out values. The "2" form also returns the page.
        /// </summary>
        bool getCurrentSelection(out double x0, out double y0, out double x1, out double y1);
        bool getCurrentSelection2(out int page, out double x0, out double y0, out double x1, out double y1);
        bool isCurrentSelection();
        /// <summary>
        /// Read the current selection one value at a time instead of through out parameters.
        /// </summary>
        int getCurrentSelectionPage();
        double getCurrentSelectionX0();
        double getCurrentSelectionY0();
        double getCurrentSelectionX1();
        double getCurrentSelectionY1();
        void setCurrentSelection(double x0, double y0, double x1, double y1);
        void setCurrentSelection2(int page, double x0, double y0, double x1, double y1);
        void clearSelection();
        void setBlockSelectMode();
        void setLinearSelectMode();
        void setSelectionColor(uint color);
        void scrollPageDown();
        /// <summary>
        /// scrollTo takes absolute coordinates, while scrollBy takes offsets.
        /// </summary>
        void scrollTo(int x, int y);
        void scrollBy(int dx, int dy);
        /// <summary>
        /// The "2" form names the page the rectangle is on.
        /// </summary>
        void zoomToRect(double xMin, double yMin, double xMax, double yMax);
        void zoomToRect2(int page, double xMin, double yMin, double xMax, double yMax);
        void zoomCentered(double zoom);
        void zoomToCurrentWidth();
        /// <summary>
        /// Both take a page plus PDF coordinates. onLink2 only tests for a link, and gotoLinkAt2
        /// follows it.
        /// </summary>
        bool onLink2(int page, double x, double y);
        void gotoLinkAt2(int page, double x, double y);
        /// <summary>
        /// Returns an int annotation handle, which getAnnotType and getAnnotContent take back.
        /// </summary>
        int onAnnot(int page, double x, double y);
        string getAnnotType(int annotHandle);
        string getAnnotContent(int annotHandle);
        void convertWindowToPDFCoords(int winX, int winY, out double pdfX, out double pdfY);
        /// <summary>
        /// Passes a single command string to the control.
        /// </summary>
        void setConfig(string command);
        /// <summary>
        /// Each source (file, stream object, URL) has a WithPassword counterpart that adds a
        /// password string.
        /// </summary>
        void loadFile(string pdfFileName);
        void loadFileWithPassword(string pdfFileName, string password);
        void loadStream(object streamObj);
        void loadStreamWithPassword(object streamObj, string password);
        void loadURL(string url);
        void loadURLWithPassword(string url, string password);
        void closeFile();
        void saveAs(string fileName);
        string getFileName();
        void gotoFirstPage();
        void gotoLastPage();
        void gotoNextPage();
        void gotoPreviousPage();
        /// <summary>
        /// Navigates by a destination name string rather than a page number.
        /// </summary>
        void gotoNamedDestination(string dest);
        void goForward();
        void goBackward();
        /// <summary>
        /// Declared apart from scrollPageDown, which sits higher up. Over IDispatch, declaration
        /// order does not matter.
        /// </summary>
        void scrollPageUp();
    }
}
