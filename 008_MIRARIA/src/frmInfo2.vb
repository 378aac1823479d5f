' Declares the state of a tabbed Windows Forms form: plain values, a text reader, arrays and
' references to its controls, with no methods. The Public fields can be read or changed by any
' code holding the form, while the m_ prefixed fields stay inside the class, which Partial lets
' other declarations of frmInfo2 share. Control fields are declared WithEvents so Handles clauses
' on the class can bind handlers to them. Every field starts at its type's default: 0 for numbers,
' False for Booleans and Nothing for strings, arrays and object references.
Option Explicit On
Option Strict On

Partial Public Class frmInfo2
    Inherits System.Windows.Forms.Form

#Region "Class Level Variables"

    ''' <summary>
    ''' Public and writable from outside the form; as a Double it holds 0.0 until something assigns
    ''' it.
    ''' </summary>
    Public dVal As Double
    ''' <summary>
    ''' These public strings start as Nothing, not as empty text, so a reader should test them with
    ''' String.IsNullOrEmpty rather than comparing Length.
    ''' </summary>
    Public sGarbColl As String
    Public sWhat As String
    Public sBoxCodeForXUnlock As String
    Public sBoxCodeIsWhere As String
    Public sWebServiceAddressForTest As String
    Public sPhoneFax As String
    Public sPhoneFaxButtons As String

    ''' <summary>
    ''' Starts False, so nothing counts as added until code sets it.
    ''' </summary>
    Private m_boolSuccessfulAdd As Boolean

    ''' <summary>
    ''' Int32 is the same type as Integer, so both position fields start at 0 and can hold values up
    ''' to 2,147,483,647.
    ''' </summary>
    Private m_intLinePosition As Int32
    Private m_intCharPosition As Int32
    ''' <summary>
    ''' A StringReader's ReadLine returns Nothing after the last line, so a loop that fills
    ''' m_sQuestionCurrentLine from it must stop on Nothing; the reader is IDisposable and should be
    ''' disposed once it is no longer read.
    ''' </summary>
    Private m_oQuestionReader As IO.StringReader
    Private m_sQuestionCurrentLine As String

    Private m_sPictureFilePath As String
    Private m_sPictureFileName As String
    Private m_sBusinessName As String
    Private m_intNumberOfQuestions As Integer
    ''' <summary>
    ''' Declared without bounds, the array is Nothing until ReDim sizes it, so reading its Length
    ''' first throws NullReferenceException; VB upper bounds are inclusive, so ReDim
    ''' m_intaQuestionLinePositions(4) gives five slots, indexes 0 to 4, and ReDim Preserve keeps
    ''' existing values when it grows.
    ''' </summary>
    Private m_intaQuestionLinePositions() As Integer
    Private m_sRedCharacterTemplateList As String
    Private m_sRedCharacterTemplateDirectory As String

    ''' <summary>
    ''' False until set, so a check guarded by this flag still counts as not yet done.
    ''' </summary>
    Private m_bCheckedTIFFSource As Boolean

    Private m_sTestAddress As String

    Private m_sLetter As String

    ''' <summary>
    ''' Nullable, so HasValue is False at start; an If comparing it, such as m_intCurrentSort = 3,
    ''' treats the Nothing result as False, and Friend lets any code in the assembly read or set it.
    ''' </summary>
    Friend m_intCurrentSort As Integer?
    ''' <summary>
    ''' A Single keeps about seven significant digits, so 37.5 is stored exactly but 33.3 is not,
    ''' and equality tests on a computed percentage can fail where a range test would not.
    ''' </summary>
    Private m_fltSortPercentage As Single

    Private m_sLAPPath As String
    Private m_sHCAPPath As String
    ''' <summary>
    ''' Like the question positions, this array is Nothing until sized with ReDim, and its element
    ''' type carries over to each slot.
    ''' </summary>
    Private m_objSMSProRecords() As clsSMS_Pro

#End Region

#Region "Component Designer generated code"
    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches Handles-bound handlers from the old
    ''' instance and attaches them to the new one; Friend lets other code in the assembly reach each
    ''' control directly.
    ''' </summary>
    Friend WithEvents MainTab As System.Windows.Forms.TabPage
    Friend WithEvents DetailsTab As System.Windows.Forms.TabPage
    Friend WithEvents HistoryTab As System.Windows.Forms.TabPage
    Friend WithEvents ClientNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ClientCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents lblBarPos10BK As System.Windows.Forms.Label
    Friend WithEvents lblBarPos0BK As System.Windows.Forms.Label
    Friend WithEvents lblBarPosXBK As System.Windows.Forms.Label
    ''' <summary>
    ''' This ToolTip and ttlInfo are separate components, so each keeps its own delays and texts for
    ''' the controls registered with it.
    ''' </summary>
    Friend WithEvents tltBarCodeKey As System.Windows.Forms.ToolTip
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnInfo_OpenFile As System.Windows.Forms.Button
    Friend WithEvents lnkInfo_ViewThisImage As System.Windows.Forms.LinkLabel
    Friend WithEvents lblClT_Business As System.Windows.Forms.Label
    Friend WithEvents grbInfo_BustedImage As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo_Size As System.Windows.Forms.Label
    Friend WithEvents lblInfo_CreatedOn As System.Windows.Forms.Label
    Friend WithEvents lblInfo_Width As System.Windows.Forms.Label
    Friend WithEvents lblInfo_Height As System.Windows.Forms.Label
    Friend WithEvents txtInfo_Height As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo_Created As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo_Width As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo_Size As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo_Recognition As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo_FullFilePathAndName As System.Windows.Forms.TextBox
    Friend WithEvents txtPictureFilePath As System.Windows.Forms.TextBox
    Friend WithEvents txtPictureFileName As System.Windows.Forms.TextBox
    Friend WithEvents txtNumberOfQuestions As System.Windows.Forms.TextBox
    Friend WithEvents txtQuestionLinePositions As System.Windows.Forms.TextBox
    Friend WithEvents txtBusinessName As System.Windows.Forms.TextBox
    Friend WithEvents lblInfo_Dimension As System.Windows.Forms.Label
    Friend WithEvents lblInfo_FilePath As System.Windows.Forms.Label
    Friend WithEvents lblInfo_FileName As System.Windows.Forms.Label
    Friend WithEvents lblPictureFilePath As System.Windows.Forms.Label
    Friend WithEvents lblPictureFileName As System.Windows.Forms.Label
    Friend WithEvents lblNumberOfQuestions As System.Windows.Forms.Label
    Friend WithEvents lblQuestionLinePositions As System.Windows.Forms.Label
    Friend WithEvents lblBusinessName As System.Windows.Forms.Label
    Friend WithEvents lblBusinessCode As System.Windows.Forms.Label
    Friend WithEvents lblCharacterTemplateDirectory As System.Windows.Forms.Label
    Friend WithEvents txtBusinessCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTestFileResultMessage As System.Windows.Forms.Label
    Friend WithEvents lblLoadTestFileMessage As System.Windows.Forms.Label
    Friend WithEvents btnInfo_CloseFile As System.Windows.Forms.Button
    Friend WithEvents lblSortPercentage As System.Windows.Forms.Label
    Friend WithEvents cboInfo_SaveAsFileFormat As System.Windows.Forms.ComboBox
    Friend WithEvents lnkLaunchLAPWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBLT_GB_LetterSalutationLength As System.Windows.Forms.Label
    Friend WithEvents btnInfo_SaveImage As System.Windows.Forms.Button
    Friend WithEvents btnInfo_PrintImage As System.Windows.Forms.Button
    Friend WithEvents txtCharacterTemplateDirectory As System.Windows.Forms.TextBox
    Friend WithEvents lblBLT_GB_LetterDateLength As System.Windows.Forms.Label
    Friend WithEvents lblBLT_GB_LetterBodyLength As System.Windows.Forms.Label
    Friend WithEvents tabInfoFileStats As System.Windows.Forms.TabPage
    Friend WithEvents grbInfo_Accuracy As System.Windows.Forms.GroupBox
    Friend WithEvents txtLoadTestTemplate As System.Windows.Forms.TextBox
    Friend WithEvents btnInfo_BusinessLetterTemplateFilePath As System.Windows.Forms.Button
    Friend WithEvents lblBLT_GB_LetterIsLAPLength As System.Windows.Forms.Label
    Friend WithEvents lblBLT_GB_LetterLASTLength As System.Windows.Forms.Label
    Friend WithEvents lblBLT_GB_AREA_SalutationPos As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtBLT_TemplateFilePath As System.Windows.Forms.TextBox
    Friend WithEvents btnLoadTestTemplate As System.Windows.Forms.Button

    ''' <summary>
    ''' Public and outside the control list, so code holding the form can replace or clear this
    ''' reference; it stays Nothing until assigned.
    ''' </summary>
    Public objBL As clsSMS_Pro

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ttlInfo As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page, and printing continues only while the handler
    ''' sets e.HasMorePages to True; PrintDialog1 applies its chosen printer to whichever document
    ''' its Document property names.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' The TabControl hosts the TabPage fields, and a page shows only after it is added to this
    ''' control's TabPages collection.
    ''' </summary>
    Friend WithEvents tabInfoMain As System.Windows.Forms.TabControl
    Friend WithEvents txtBLT_LetterFilePath As System.Windows.Forms.TextBox
    Friend WithEvents lblBLT_GB_AREA_LetterBODYPos As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_SalutationLength As System.Windows.Forms.TextBox
    Friend WithEvents lblBLT_GB_AREA_IsLAPBuildingPos As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_LetterBodyLength As System.Windows.Forms.TextBox
    Friend WithEvents txtBLT_GB_LetterIsLAPLength As System.Windows.Forms.TextBox
    Friend WithEvents lblBLT_GB_AREA_DatePos As System.Windows.Forms.Label
    Friend WithEvents lblBLT_GB_SQL_ID As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_LetterLASTLength As System.Windows.Forms.TextBox
    Friend WithEvents txtBLT_GB_AREA_SalutationPos As System.Windows.Forms.TextBox
    Friend WithEvents txtBLT_GB_AREA_DatePos_X As System.Windows.Forms.TextBox
    Friend WithEvents txtBLT_GB_AREA_LetterBODYPos_X As System.Windows.Forms.TextBox
    Friend WithEvents lblBLT_GB_SQL_Sort As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_HCAP_WhereHas As System.Windows.Forms.TextBox
    Friend WithEvents lblBLT_GB_SQL_Where As System.Windows.Forms.Label
    Friend WithEvents lblBLT_GB_LocalAttorneyProgramName As System.Windows.Forms.Label
    Friend WithEvents grbRedCharacterTemplates As System.Windows.Forms.GroupBox
    Friend WithEvents lblBLT_GB_SQL_LAP As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_HCAP_SortSQL As System.Windows.Forms.TextBox
    Friend WithEvents txtBLT_GB_LocalAttorneyProgramID As System.Windows.Forms.TextBox
    Friend WithEvents lblBLT_GB_SQL_HCAP As System.Windows.Forms.Label
    Friend WithEvents lblBLT_GB_HealthCareAttorneyProgramName As System.Windows.Forms.Label
    Friend WithEvents lblBL_Info_SpecText_BillTo As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_LocalAttorneyProgramName As System.Windows.Forms.TextBox
    Friend WithEvents btnInfoBLT_LoadLetter As System.Windows.Forms.Button
    Friend WithEvents txtBLT_GB_LAP_WhereHas As System.Windows.Forms.TextBox
    Friend WithEvents lblInfoBL_PleaseRemitFrom As System.Windows.Forms.Label
    Friend WithEvents lblInfoBL_AttorneyCertifiesThat As System.Windows.Forms.Label
    Friend WithEvents lblInfoBL_BarcodeKeysAmount As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_LAP_SortSQL As System.Windows.Forms.TextBox
    Friend WithEvents btnInfoBLT_LoadTemplate As System.Windows.Forms.Button
    Friend WithEvents btnInfoBLT_SalutationFormats As System.Windows.Forms.Button
    Friend WithEvents lblBLT_GB_ReferenceCode As System.Windows.Forms.Label
    Friend WithEvents grbBLT_GB_General As System.Windows.Forms.GroupBox
    Friend WithEvents lblTestAddressFace As System.Windows.Forms.Label
    Friend WithEvents btnInfoBLT_SortWhere As System.Windows.Forms.Button
    Friend WithEvents tabInfo_BLT_General_Body As System.Windows.Forms.TabPage
    Friend WithEvents tabInfo_BLT_LAPSort As System.Windows.Forms.TabPage
    Friend WithEvents tabInfo_BLT_AreaLocations As System.Windows.Forms.TabPage
    Friend WithEvents lblTestAddressBack As System.Windows.Forms.Label
    Friend WithEvents lblW3PageGood As System.Windows.Forms.Label
    Friend WithEvents lblInfoBarcodeKeyMissing As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_HealthCareAttorneyProgramName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBLT_GB_HealthCareAttorneyProgramID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lnkInfoBL_CopyBarCodeKeyToAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnInfoBLT_SortLAPWhere As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbered LabelN fields give no hint of their place on the form, so finding one means
    ''' looking at where it sits in the layout; Label7 is declared further up among the other
    ''' controls.
    ''' </summary>
    Friend WithEvents Label12 As System.Windows.Forms.Label
#End Region

End Class
