''' <summary>
''' Collects print settings for a ReaderItem document in plain fields, which callers fill through
''' properties, and offers a shared lookup from a code to a fixed offset. Most properties only store
''' or return their own field, and several are write-only, so their values cannot be read back
''' through the same property. The lookup needs no instance and uses none of the settings.
''' </summary>
Public Class clsPrintDialog
    Private mfrmMain As frmMain
    Private mclsDocument As ReaderItem
    Private mblnPrintToFile As Boolean


    Private mfrmPrintDialog As frmPrintDialog
    Private mstrPrinterName  As String
    Private mintStartPage  As Integer
    Private mintEndPage  As Integer
    Private mintStep  As Integer
    Private mstrTitle  As String

    Private mstrSelectedPrinter As String
    Private mstrDestination As String
    Private mintToPage As Integer
    Private mintScale As Integer
    Private mintScreen As Integer
    Private mstrStatusText As String

    Private mdlgresult As System.Windows.Forms.DialogResult
    Private mblnIsPrintable As Boolean
    Private mstrSaveDefaultPrinter As String
    Private mstrPrinterList() As String
    Private mblnCollateCopies As Boolean


    ''' <summary>
    ''' StartPage has no getter, and CopyCount below also writes mintStartPage.
    ''' </summary>
    Friend WriteOnly Property StartPage() As Integer
        Set(ByVal Value As Integer)
            mintStartPage = Value
        End Set
    End Property

    Friend Property MainForm() As frmMain
        Get
            Return mfrmMain
        End Get
        Set(ByVal value As frmMain)
            mfrmMain = value
        End Set
    End Property

    Friend WriteOnly Property PrinterName() As String
        Set(ByVal Value As String)
            mstrPrinterName = Value
        End Set
    End Property

    Friend WriteOnly Property PaperSize() As String
        Set(ByVal Value As String)
            Value = Value
        End Set
    End Property

    Friend WriteOnly Property SelectedPrinter() As String
        Set(ByVal value As String)
            mstrSelectedPrinter = value
        End Set
    End Property

    Friend Property Document() As ReaderItem
        Get
            Return mclsDocument
        End Get
        Set(ByVal value As ReaderItem)
            mclsDocument = value
        End Set
    End Property

    Friend Property Title() As String
        Get
            Return mstrTitle

        End Get
        Set(ByVal value As String)
            mstrTitle = value

        End Set
    End Property

    Friend ReadOnly Property StatusText() As String
        Get
            Return mstrStatusText
        End Get

    End Property


    Friend ReadOnly Property TotalPages() As Integer
        Get
            Return mintEndPage
        End Get
    End Property

    Friend WriteOnly Property CopyCount() As Integer
        Set(ByVal Value As Integer)
            ' This writes the same field as StartPage, so whichever of the two is set last decides
            ' the value kept in mintStartPage.
            mintStartPage = Value
        End Set
    End Property

    Friend WriteOnly Property FromPage() As Integer
        Set(ByVal Value As Integer)
            ' The value lands in mintEndPage, the field that TotalPages returns; for example,
            ' setting FromPage to 5 makes TotalPages return 5.
            mintEndPage = Value
        End Set
    End Property

    Friend Property ToPage() As Integer
        Get
            Return mintToPage
        End Get
        Set(ByVal value As Integer)
            ' ToPage keeps its own field, separate from mintEndPage, so setting it leaves
            ' TotalPages unchanged.
            mintToPage = value
        End Set
    End Property

    Friend Property Scale() As Integer
        Get
            Return mintScale
        End Get
        Set(ByVal value As Integer)
            mintScale = value
        End Set
    End Property

    Friend Property Destination() As String
        Get
            Return mstrDestination
        End Get
        Set(ByVal value As String)
            mstrDestination = value
        End Set
    End Property

    Friend WriteOnly Property Result() As System.Windows.Forms.DialogResult
        Set(ByVal Value As System.Windows.Forms.DialogResult)
            mdlgresult = Value
        End Set
    End Property

    Friend ReadOnly Property IsPrintable() As Boolean
        Get
            Return mblnIsPrintable
        End Get
    End Property

    Friend WriteOnly Property PrintToFile() As Boolean
        Set(ByVal value As Boolean)
            mblnPrintToFile = value
        End Set
    End Property

    Friend Property CollateCopies() As Boolean
        Get
            Return mblnCollateCopies
        End Get
        Set(ByVal value As Boolean)
            mblnCollateCopies = value
        End Set
    End Property

    ''' <summary>
    ''' Maps eleven specific codes from 160 to 184 to fixed negative offsets. For example,
    ''' ComputeOffset(170) returns -52, while 168 is not listed and gets -1.
    ''' </summary>
    Friend Shared Function ComputeOffset(ByVal intCode As Integer) As Integer
        Select Case intCode
            Case 160
                Return -46
            Case 167
                Return -43
            Case 169
                Return -50
            Case 170
                Return -52
            Case 171
                Return -41
            Case 172
                Return -56
            Case 173
                Return -59
            Case 174
                Return -47
            Case 175
                Return -39
            Case 176
                Return -48
            Case 184
                Return -44
            Case Else
        End Select

        ' Every listed case returns directly, so only codes matched by Case Else reach this line;
        ' -1 marks an unlisted code, distinct from all of the mapped offsets.
        Return -1

    End Function

End Class
