' Declares the controls and working state of a Windows Forms window that shows several
' DataGridView tables, text and date inputs, total labels and action buttons, and that holds
' iTextSharp objects for writing PDF output. The constructor builds the control tree through
' InitializeComponent, and from then on the WithEvents fields refer to live controls that handlers
' in the partial class can use. Plain string and double fields carry values between those handlers
' and the PDF code, and they persist for the life of the form instance. Dispose releases the
' component container before the base form tears itself down.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm16FaturaGirisi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents, so any method with a Handles clause naming one of these
    ''' controls is wired up automatically when a control instance is assigned to the field. Each
    ''' field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridMalzemeler As DataGridView
    Friend WithEvents DTFaturaNo As TextBox
    Friend WithEvents DTfaturaTarihi As DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents GBox0 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GridFaturalar As DataGridView
    Friend WithEvents BtnYeni As Button
    Friend WithEvents BtnKapat As Button
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Gridİhaleler As DataGridView
    Friend WithEvents BtnSil As Button
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column19 As DataGridViewTextBoxColumn
    Friend WithEvents TxtMalzemeAdi As TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LBLtopTutar As System.Windows.Forms.Label
    Friend WithEvents LBLtopKDV As System.Windows.Forms.Label
    Friend WithEvents LBLgenToplam As System.Windows.Forms.Label
    Friend WithEvents BtnYazdirGenel As Button
    Friend WithEvents BtnStokYazdir As Button
    Friend WithEvents GridStok As DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblTopKDV20 As System.Windows.Forms.Label
    Friend WithEvents LblTopKDV10 As System.Windows.Forms.Label
    Friend WithEvents LblTopKDV1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Column21 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column20 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim makes these private instance fields. The strings stay Nothing until some
    ''' handler fills them.
    ''' </summary>
    Dim İhlKayıtNo, İhlAdi, İhlFirma, İhlTutarı, İhlBaşTarih, İhlBitTarih As String
    Dim FaturaTarihi, FaturaNo As String
    ''' <summary>
    ''' Double fields default to zero, so a new form instance starts with zero in each of these
    ''' values.
    ''' </summary>
    Dim PdfKDVsiz, PdfKDV, PdfKDVli As Double
    Dim Yazi As String


    ''' <summary>
    ''' The PDF document, writer, base font, fonts, direct content and phrase are kept as fields so
    ''' that one set of iTextSharp objects can be shared across the form's methods. Each is Nothing
    ''' until it is created.
    ''' </summary>
    Dim pdfDoc As Document
    Dim pdfyazar As PdfWriter
    Dim arial As BaseFont
    Dim font0, font1, font2, font3, font4 As iTextSharp.text.Font
    Dim cb As PdfContentByte
    Dim txt As Phrase

    ''' <summary>
    ''' InitializeComponent must run before any code touches the WithEvents fields, so any extra
    ''' setup belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form disposal still runs if releasing the
        ' component container throws.
        Try
            ' Managed components are released only on explicit disposal, when disposing is True.
            ' During finalization they are skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing on lets the base Form release its own window handle and child
            ' controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
