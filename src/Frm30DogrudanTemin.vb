' Declares the controls and class-level state of a Windows Forms form, as one part of a partial
' class. The controls are Friend and WithEvents, so Handles clauses can attach event handlers to
' them. Three numbered groups repeat one layout of combo boxes, a button and an amount label.
' String fields keep values between events for the form's lifetime. The iTextSharp objects hold a
' PDF document, its writer, a base font, five fonts and a content byte.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    'Windows Form Tasarımcısı için gereklidir.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPage10 As TabPage
    Friend WithEvents Label54 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents GBoxBilgiler As GroupBox
    Friend WithEvents TxtMalzemeAdi As TextBox
    ''' <summary>
    ''' Sets 1, 2 and 3 each pair two combo boxes with a button and an amount label; set 1's second
    ''' combo box is declared separately below.
    ''' </summary>
    Friend WithEvents GroupBox20 As GroupBox
    Friend WithEvents LBLmaliyetTutar3 As Label
    Friend WithEvents CBoxMaliyet3Fazla As ComboBox
    Friend WithEvents BtnMaliyet3 As Button
    Friend WithEvents Label56 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents CBoxMaliyet3 As ComboBox
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents LBLmaliyetTutar2 As Label
    Friend WithEvents CBoxMaliyet2Fazla As ComboBox
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents BtnMaliyet2 As Button
    Friend WithEvents CBoxMaliyet2 As ComboBox
    Friend WithEvents Label70 As Label
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents LBLmaliyetTutar1 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents BtnMaliyet1 As Button
    Friend WithEvents CBoxMaliyet1 As ComboBox
    Friend WithEvents Label73 As Label
    Friend WithEvents GBoxRaporlar As GroupBox
    Friend WithEvents GBoxYüklenici As GroupBox
    Friend WithEvents GBoxFaturaTarihi As GroupBox
    Friend WithEvents LBLsözTürü As Label
    Friend WithEvents CBoxMaliyet1Fazla As ComboBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Label66 As Label
    ''' <summary>
    ''' Declaration order does not set the grid's column order, which follows the order the columns
    ''' are added to its Columns collection.
    ''' </summary>
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Class-level Dim fields are Private; Rowindex starts at 0 and each string starts as Nothing
    ''' until assigned.
    ''' </summary>
    Dim Rowindex As Integer
    Dim DTsözlesmeTürü As String
    Dim DTserino As String
    Dim DTkayıtno As String
    Dim DTtarih As String
    Dim DTtür As String
    Dim DTsayi As String
    Dim DTtanim As String
    Dim DTnitelik As String
    Dim DTmiktar As String
    Dim DTmaliyet As String
    Dim DTödenek As String
    Dim DTprojeno As String
    Dim DTbütce As String
    Dim DTavans As String
    Dim DTihlüsül As String
    Dim DTilan As String
    Dim DTdöksatisbedeli As String
    Dim DTfiyatfarki As String
    Dim DTsözlesme As String
    Dim DTsartname As String
    Dim DTyeterlik As String
    Dim DTihldurumu As String
    Dim DTMalzemeCinsi As String
    Dim FirmaKodAd As String

    'PDF Değerleri
    Dim Yazi As String
    ''' <summary>
    ''' With iTextSharp, the writer must be obtained for the document and the document opened before
    ''' content is added; closing the document finishes the output.
    ''' </summary>
    Private pdfDoc As Document
    Private pdfyazar As PdfWriter
    Private arial As BaseFont
    Dim font0 As iTextSharp.text.Font
    Dim font1 As iTextSharp.text.Font
    Dim font2 As iTextSharp.text.Font
    Dim font3 As iTextSharp.text.Font
    Dim font4 As iTextSharp.text.Font
    ''' <summary>
    ''' cb draws at absolute positions on the current page, outside the document's flow layout.
    ''' </summary>
    Dim cb As PdfContentByte
    Dim txt As Phrase

End Class
