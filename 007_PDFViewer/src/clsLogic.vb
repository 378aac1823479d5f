' Keeps the viewer's settings for one document: its file, password, titles, opening page and zoom,
' toolbar visibility and printing options, all pushed in through properties and stored in private
' fields. Most properties are write-only, so a caller sets values here and only code inside the
' class reads them back. Several property names do not match their backing fields, such as
' PageWidth writing PDF_PositionLeft and CurrentPage backing _GenericZoom, so follow the field
' rather than the property name. The class also declares the ole32 CreateStreamOnHGlobal entry
' point and a ViewerEvent that reports actions against a node key.
Imports System.Runtime.InteropServices

Public Class clsLogic
    ''' <summary>
    ''' No property assigns these references to the main form and the registration object, so only
    ''' code inside the class sets them.
    ''' </summary>
    Private frmMainRef As frmMain
    Private RegisterPDFViewerRef As clsRegisterPDFViewer
    Private bPrintUnrestricted As Boolean
    Private bPrintHiRes As Boolean
    Private iPrintAllAuto As Integer
    Private bHighlightPrintButton As Boolean
    Private bIsHelpFile As Boolean
    Private bHideBookmarksButton As Boolean
    Private bHideHelpButton As Boolean
    Private bHidePrintButton As Boolean
    Private bHideSearchButton As Boolean
    Private strPDF_ProductName As String
    Private strPDF_Category As String
    Private strOpenInPageMode As String
    Private strPDF_Author As String
    Private PDF_PositionLeft As Double
    Private PDF_PositionTop As Double
    Private PDF_PositionWidth As Double
    Private PDF_PositionHeight As Double
    Private bIsFullScreen As Boolean
    Private _GenericZoom As Integer
    Private _OpenAtPage As Integer
    Private _OpenAtZoom As Double
    Private _OpenAtCentreX As Double
    Private _OpenAtCentreY As Double
    Private bIsTouchDevice As Boolean
    Private strPDF_DocumentTitle As String
    ''' <summary>
    ''' The four IstrmDoc_ fields have no accessors, so only code inside the class reads or writes
    ''' them; once a GCHandle is allocated, it must be freed, or the object it refers to stays held.
    ''' </summary>
    Private IstrmDoc_ptr As GCHandle
    Private IstrmDoc_length As Integer
    Private IstrmDoc_handle As Integer
    Private IstrmDoc_hglobal As Integer
    Private _strPDF_NodeKey As String
    Private strPDF_PackagesFolder As String
    Private strPDF_PathFileName As String
    Private iWeblinkPageType As Integer
    Private iWeblinkPageValue As Integer
    Private iLastPageOneSelection As Integer
    Private dsPDFContentsDataset As System.Data.DataSet
    Private PDFContentsHelper As clsDatasetHelper
    Private tblPDFContents As System.Data.DataTable
    Private strCurrentBookmark As String
    Private bChangingContentsViaToolbar As Boolean

    Private bCanOpenHand As Boolean

    ''' <summary>
    ''' Wraps the Windows CreateStreamOnHGlobal call, which builds a COM stream over the given
    ''' global memory handle and frees that memory when the stream is released if fDeleteOnRelease
    ''' is True; the Integer result is an HRESULT, with zero meaning success.
    ''' </summary>
    Public Declare Function CreateStreamOnHGlobal Lib "ole32" (ByVal hGlobal As IntPtr, ByVal fDeleteOnRelease As Boolean, ByRef ppstm As System.Runtime.InteropServices.UCOMIStream) As Integer

    ''' <summary>
    ''' Raised with a node key and an action string so the host can react to viewer actions;
    ''' handlers run synchronously on the raising thread.
    ''' </summary>
    Public Event ViewerEvent(ByVal strNodeKey As String, ByVal strAction As String)

    ''' <summary>
    ''' CompanyID and PDF_NodeKey both write _strPDF_NodeKey, so whichever is set last wins.
    ''' </summary>
    Public WriteOnly Property CompanyID() As String
        Set(ByVal Value As String)
            _strPDF_NodeKey = Value
        End Set
    End Property
    Public Property IsTouchDevice() As Boolean
        Get
            Return bIsTouchDevice
        End Get
        Set(ByVal Value As Boolean)
            bIsTouchDevice = Value
        End Set
    End Property
    Public WriteOnly Property HighlightPrintButton() As Boolean
        Set(ByVal Value As Boolean)
            bHighlightPrintButton = Value
        End Set
    End Property
    Public WriteOnly Property IsHelpFile() As Boolean
        Set(ByVal Value As Boolean)
            bIsHelpFile = Value
        End Set
    End Property
    Public WriteOnly Property HideBookmarksButton() As Boolean
        Set(ByVal Value As Boolean)
            bHideBookmarksButton = Value
        End Set
    End Property
    Public WriteOnly Property HideHelpButton() As Boolean
        Set(ByVal Value As Boolean)
            bHideHelpButton = Value
        End Set
    End Property
    Public WriteOnly Property HidePrintButton() As Boolean
        Set(ByVal Value As Boolean)
            bHidePrintButton = Value
        End Set
    End Property
    Public WriteOnly Property HideSearchButton() As Boolean
        Set(ByVal Value As Boolean)
            bHideSearchButton = Value
        End Set
    End Property

    Public WriteOnly Property OpenInPageMode() As String
        Set(ByVal Value As String)
            strOpenInPageMode = Value
        End Set
    End Property

    Public WriteOnly Property PrintUnrestricted() As Boolean
        Set(ByVal Value As Boolean)
            bPrintUnrestricted = Value
        End Set
    End Property
    Public Property PrintHiRes() As Boolean
        Get
            Return bPrintHiRes
        End Get
        Set(ByVal Value As Boolean)
            bPrintHiRes = Value
        End Set
    End Property
    Private _SuppressPDFPrinters As Boolean
    ''' <summary>
    ''' Exposed as HidePDFPrinters but stored in _SuppressPDFPrinters; both names refer to the same
    ''' flag.
    ''' </summary>
    Public Property HidePDFPrinters() As Boolean
        Get
            Return _SuppressPDFPrinters
        End Get
        Set(ByVal Value As Boolean)
            _SuppressPDFPrinters = Value
        End Set
    End Property
    ''' <summary>
    ''' Held as an Integer rather than a Boolean, and no range is enforced, so any value is stored.
    ''' </summary>
    Public Property PrintAllAuto() As Integer
        Get
            Return iPrintAllAuto
        End Get
        Set(ByVal Value As Integer)
            iPrintAllAuto = Value
        End Set
    End Property
    Public WriteOnly Property PDF_NodeKey() As String
        Set(ByVal Value As String)
            _strPDF_NodeKey = Value
        End Set
    End Property
    Public WriteOnly Property PDF_PathFileName() As String
        Set(ByVal Value As String)
            strPDF_PathFileName = Value
        End Set
    End Property
    Private _pdfPWD As String
    ''' <summary>
    ''' Unlike most settings here, this one can be read as well as written, and it is stored exactly
    ''' as given.
    ''' </summary>
    Public Property PDF_Password() As String
        Get
            Return _pdfPWD
        End Get
        Set(ByVal Value As String)
            _pdfPWD = Value
        End Set
    End Property
    Public WriteOnly Property PDF_DocumentTitle() As String
        Set(ByVal Value As String)
            strPDF_DocumentTitle = Value
        End Set
    End Property
    Public WriteOnly Property PDF_Category() As String
        Set(ByVal Value As String)
            strPDF_Category = Value
        End Set
    End Property
    Public WriteOnly Property PDF_PackagesFolder() As String
        Set(ByVal Value As String)
            strPDF_PackagesFolder = Value
        End Set
    End Property

    Private pgOnePosition As Integer

    Public Property PDF_PageOnePosition() As Integer
        Get
            Return pgOnePosition
        End Get
        Set(ByVal Value As Integer)
            pgOnePosition = Value
        End Set
    End Property

    Public WriteOnly Property PDF_ProductName() As String
        Set(ByVal Value As String)
            strPDF_ProductName = Value
        End Set
    End Property
    Public WriteOnly Property PDF_Author() As String
        Set(ByVal Value As String)
            strPDF_Author = Value
        End Set
    End Property
    ''' <summary>
    ''' PageWidth, PageHeight, ScrollX and ScrollY write PDF_PositionLeft, PDF_PositionTop,
    ''' PDF_PositionWidth and PDF_PositionHeight in that order, so setting ScrollX to 120 stores 120
    ''' in PDF_PositionWidth.
    ''' </summary>
    Friend WriteOnly Property PageWidth() As Double
        Set(ByVal Value As Double)
            PDF_PositionLeft = Value
        End Set
    End Property
    Friend WriteOnly Property PageHeight() As Double
        Set(ByVal Value As Double)
            PDF_PositionTop = Value
        End Set
    End Property
    Friend WriteOnly Property ScrollX() As Double
        Set(ByVal Value As Double)
            PDF_PositionWidth = Value
        End Set
    End Property
    Friend WriteOnly Property ScrollY() As Double
        Set(ByVal Value As Double)
            PDF_PositionHeight = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns bIsFullScreen, which no property writes, so it is False until code inside the class
    ''' changes it.
    ''' </summary>
    Friend ReadOnly Property IsReady() As Boolean
        Get
            Return bIsFullScreen
        End Get
    End Property
    ''' <summary>
    ''' CurrentPage reads and writes _GenericZoom, so a page number set here is what any code
    ''' reading _GenericZoom sees.
    ''' </summary>
    Friend Property CurrentPage() As Integer
        Get
            Return _GenericZoom
        End Get
        Set(ByVal Value As Integer)
            _GenericZoom = Value
        End Set
    End Property

    ''' <summary>
    ''' These four opening-view values are only stored; nothing here checks that the page exists or
    ''' that the zoom is positive.
    ''' </summary>
    Public WriteOnly Property PDF_OpenAtPage() As Integer
        Set(ByVal Value As Integer)
            _OpenAtPage = Value
        End Set
    End Property
    Public WriteOnly Property PDF_OpenAtZoom() As Double
        Set(ByVal Value As Double)
            _OpenAtZoom = Value
        End Set
    End Property
    Public WriteOnly Property PDF_OpenAtCentreX() As Double
        Set(ByVal Value As Double)
            _OpenAtCentreX = Value
        End Set
    End Property
    Public WriteOnly Property PDF_OpenAtCentreY() As Double
        Set(ByVal Value As Double)
            _OpenAtCentreY = Value
        End Set
    End Property


End Class
