' Carries the options for one print run between the main form, the logic object and the print
' dialog form, as plain values in private fields behind Friend properties. The caller wires
' MainForm and Logic, writes copy, range and printer settings, records a DialogResult through
' Result, and reads back values such as FromPage, ToPage and PageRange. Property names and backing
' fields often differ, for example PageRange holding strPlanPrinterName and IsValid returning
' bIsCancel.
Imports System.Drawing.Printing
Public Class clsPrintDialog
    Private frmMainRef As frmMain
    Private clsLogicRef As clsLogic
    Private _PrintDialogRef As frmPrintDialog
    Private PDFScriptFile As String

    Private iPlanCopies As Integer
    Private iPlanPageScope As Integer
    Private iPlanPageFormat As Integer
    Private strPrintTitle As String
    Private strPrintFileName As String
    Private strPrintFilePath As String
    Private iPrintFileDestination As Integer
    Private iPlanNumberOfPagesPerLayout As Integer
    Private strPlanPrinterName As String
    Private PrintDialogResult As System.Windows.Forms.DialogResult
    Private bIsCancel As Boolean
    Private bDialogAlreadyOpen As Boolean
    Private PDFPrinterName() As String
    Private PDFPrinterNo() As String
    Private PDFPrinterFullName() As String
    Private PDFPrinterType() As String
    Private DiskWriterSelected As Boolean

    ''' <summary>
    ''' Returns the array itself rather than a copy, so a caller that changes an element changes
    ''' this object's list; the result is Nothing until the array is assigned.
    ''' </summary>
    Friend ReadOnly Property PrinterNames() As String()
        Get
            Return PDFPrinterName
        End Get
    End Property
    Friend Property MainForm() As frmMain
        Get
            Return frmMainRef
        End Get
        Set(ByVal Value As frmMain)
            frmMainRef = Value
        End Set
    End Property
    ''' <summary>
    ''' PrinterName, PaperSize and Orientation write strPrintTitle, strPrintFileName and
    ''' strPrintFilePath respectively, so follow the field names rather than the property names.
    ''' </summary>
    Friend WriteOnly Property PrinterName() As String
        Set(ByVal Value As String)
            strPrintTitle = Value
        End Set
    End Property
    Friend WriteOnly Property PaperSize() As String
        Set(ByVal Value As String)
            strPrintFileName = Value
        End Set
    End Property
    Friend WriteOnly Property Orientation() As String
        Set(ByVal Value As String)
            strPrintFilePath = Value
        End Set
    End Property
    Friend Property Logic() As clsLogic
        Get
            Return clsLogicRef
        End Get
        Set(ByVal Value As clsLogic)
            clsLogicRef = Value
        End Set
    End Property
    Friend ReadOnly Property StatusText() As String
        Get
            Return PDFScriptFile
        End Get
    End Property
    Friend ReadOnly Property SelectedPrinterIndex() As Integer
        Get
            Return iPrintFileDestination
        End Get
    End Property
    ''' <summary>
    ''' CopyCount stores into iPlanCopies and MarginLeft into iPlanPageScope; neither checks for
    ''' zero or negative values.
    ''' </summary>
    Friend WriteOnly Property CopyCount() As Integer
        Set(ByVal Value As Integer)
            iPlanCopies = Value
        End Set
    End Property
    Friend WriteOnly Property MarginLeft() As Integer
        Set(ByVal Value As Integer)
            iPlanPageScope = Value
        End Set
    End Property
    ''' <summary>
    ''' FromPage and ToPage are stored independently, so nothing stops FromPage 5 with ToPage 2;
    ''' ToPage is backed by iPlanNumberOfPagesPerLayout.
    ''' </summary>
    Friend Property FromPage() As Integer
        Get
            Return iPlanPageFormat
        End Get
        Set(ByVal Value As Integer)
            iPlanPageFormat = Value
        End Set
    End Property
    Friend Property ToPage() As Integer
        Get
            Return iPlanNumberOfPagesPerLayout
        End Get
        Set(ByVal Value As Integer)
            iPlanNumberOfPagesPerLayout = Value
        End Set
    End Property

    Friend Property PageRange() As String
        Get
            Return strPlanPrinterName
        End Get
        Set(ByVal Value As String)
            strPlanPrinterName = Value
        End Set
    End Property

    Friend WriteOnly Property Result() As System.Windows.Forms.DialogResult
        Set(ByVal Value As System.Windows.Forms.DialogResult)
            PrintDialogResult = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns bIsCancel directly, and no property writes that field, so only code inside the class
    ''' decides the result.
    ''' </summary>
    Friend ReadOnly Property IsValid() As Boolean
        Get
            Return bIsCancel
        End Get
    End Property


    ''' <summary>
    ''' IsCollated writes bDialogAlreadyOpen and has no getter.
    ''' </summary>
    Friend WriteOnly Property IsCollated() As Boolean
        Set(ByVal Value As Boolean)
            bDialogAlreadyOpen = Value
        End Set
    End Property

    Friend Property IsColourMode() As Boolean
        Get
            Return DiskWriterSelected
        End Get
        Set(ByVal Value As Boolean)
            DiskWriterSelected = Value
        End Set
    End Property


End Class
