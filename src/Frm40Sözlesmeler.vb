' Declares the controls and form-level fields of a Windows Forms form that holds two data grids, a
' tab page, grouped text boxes with labels, and several buttons. Controls are declared WithEvents,
' so the class can bind handlers to them with Handles clauses; removing WithEvents from a field
' breaks any such handler. The plain Dim fields are private and live as long as the form instance,
' so values stored in them carry over between event handlers. The imports supply OleDb data access
' and the iTextSharp types used by the PDF fields.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents Gridİhaleler As DataGridView
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents BtnGöster As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents txtSözlesmeTutari As TextBox
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents GridSözlesmeMetni As DataGridView
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents txtKonu As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents txtFazlaAlımOranı As TextBox
    Friend WithEvents txtTeslimatAdresi As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtTeslimSekli As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents BtnSözYazdır As Button
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents BtnListeYazdır As Button
    Friend WithEvents BtnSözlesmeGüncelle As Button
    Friend WithEvents BtnExcel As Button
    Friend WithEvents txtYükleniciVergiNo As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents txtYükleniciVergiDairesi As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents TxtMalzemeAdi As TextBox
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents GBoxBilgiler As GroupBox
    Friend WithEvents BtnSözlesmeBilgiGetir As Button
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Unlike the surrounding text columns, this column shows a check box per row, so code reading
    ''' its cells should expect a Boolean or an unset value rather than text.
    ''' </summary>
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Label28 As Label
    Friend WithEvents BtnİhaleBilgiGetir As Button
    Friend WithEvents txtİdareVergiNo As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtİdareVergiDairesi As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Defaults to 0 until assigned, which is also the first valid row of a grid, so it cannot tell
    ''' "no row chosen" apart from "first row".
    ''' </summary>
    Dim Rowİndex As Integer
    ''' <summary>
    ''' These String fields start as Nothing, so calling a String method on one before it is
    ''' assigned throws a NullReferenceException.
    ''' </summary>
    Dim SözNo As String
    Dim SözMalzemeCinsi As String
    Dim İhlSeriNo As String
    Dim YükleniciFirmaAdı As String
    Dim İhlUsulü As String
    Dim Yazi As String
    '//////////////////////////////  PDF DEĞİŞKENLER
    Dim pdfDoc As iTextSharp.text.Document
    ''' <summary>
    ''' In iTextSharp the writer has to be bound to the document before the document is opened, or
    ''' the output never reaches a stream.
    ''' </summary>
    Dim pdfyazar As iTextSharp.text.pdf.PdfWriter
    ''' <summary>
    ''' One base font can back several Font objects of different sizes and styles, such as font0 to
    ''' font4 below.
    ''' </summary>
    Dim arial As iTextSharp.text.pdf.BaseFont
    Dim font0 As iTextSharp.text.Font
    Dim font1 As iTextSharp.text.Font
    Dim font2 As iTextSharp.text.Font
    Dim font3 As iTextSharp.text.Font
    Dim font4 As iTextSharp.text.Font
    ''' <summary>
    ''' The writer's direct content is only usable once the document is open, so this field should
    ''' be set after opening.
    ''' </summary>
    Dim cb As PdfContentByte
    Dim txt As Phrase
    '/////////////////////////////////////////////
End Class
