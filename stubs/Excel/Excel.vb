' Stand-in for Microsoft Excel (a Windows COM program that cannot be had here). It only holds what
' the contract export (Frm40Sözlesmeler BtnExcel) gives it: no sheet is drawn, shown or saved. The
' export runs only when the program is licensed, so in this program it is never reached.

Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks(Me)
    Public Property WindowState As XlWindowState
    Public Property Visible As Boolean
End Class

Public Class Workbooks
    Private ReadOnly uygulama As Application
    Friend Sub New(xUygulama As Application)
        uygulama = xUygulama
    End Sub
    Public Function Add() As Workbook
        Return New Workbook(uygulama)
    End Function
End Class

Public Class Workbook
    Public ReadOnly Property Application As Application
    Public ReadOnly Property Worksheets As New Sheets
    Friend Sub New(xUygulama As Application)
        Application = xUygulama
    End Sub
End Class

Public Class Sheets
    Private ReadOnly liste As New List(Of Worksheet) From {New Worksheet}
    Default Public ReadOnly Property Item(sıra As Integer) As Worksheet
        Get
            Return liste(sıra - 1)
        End Get
    End Property
End Class

Public Class Worksheet
    Private ReadOnly hücreler As New Dictionary(Of String, Range)
    Public ReadOnly Property PageSetup As New PageSetup
    Public ReadOnly Property Cells As New Range(Me, 0, 0)
    Public ReadOnly Property Columns As Range
        Get
            Return Cells
        End Get
    End Property
    ''' <summary>The cells from the first to the second, or the one cell named as "A1".</summary>
    Public Function Range(ilk As Object, Optional son As Object = Nothing) As Range
        ' In this stub any string gives the cell at row 1, column 1, whatever address it names;
        ' Excel's Range reads the address.
        If TypeOf ilk Is String Then Return Hücre(1, 1)
        If son Is Nothing Then son = ilk
        Return Alan(ilk.Satır, ilk.Sütun, son.Satır, son.Sütun)
    End Function
    Friend Function Hücre(satır As Integer, sütun As Integer) As Range
        Return Alan(satır, sütun, satır, sütun)
    End Function
    Private Function Alan(s1 As Integer, c1 As Integer, s2 As Integer, c2 As Integer) As Range
        Dim anahtar As String = s1 & ":" & c1 & ":" & s2 & ":" & c2
        If Not hücreler.ContainsKey(anahtar) Then hücreler(anahtar) = New Range(Me, s1, c1)
        Return hücreler(anahtar)
    End Function
End Class

Public Class Range
    Private ReadOnly sayfa As Worksheet
    Public ReadOnly Property Satır As Integer
    Public ReadOnly Property Sütun As Integer
    Public ReadOnly Property Font As New Font
    Public ReadOnly Property Borders As New Borders
    Public Property Value As Object
    Public Property WrapText As Boolean
    Public Property HorizontalAlignment As Object
    Public Property VerticalAlignment As Object
    Public Property RowHeight As Object
    Public Property Merged As Boolean
    Friend Sub New(xSayfa As Worksheet, s1 As Integer, c1 As Integer)
        sayfa = xSayfa : Satır = s1 : Sütun = c1
    End Sub
    Default Public ReadOnly Property Item(satır As Integer, sütun As Integer) As Range
        Get
            ' Row and column count from the sheet's first cell here, for any range; Excel's
            ' Range.Item counts from the range's own top-left cell.
            Return sayfa.Hücre(satır, sütun)
        End Get
    End Property
    ''' <summary>
    ''' Does nothing in this stub; in Excel it selects the range.
    ''' </summary>
    Public Sub [Select]()
    End Sub
    Public Sub Merge()
        Merged = True
    End Sub
    ''' <summary>
    ''' Does nothing here; Excel fits the widths or heights to the contents.
    ''' </summary>
    Public Sub AutoFit()
    End Sub
End Class

Public Class Font
    Public Property Size As Object
    Public Property Bold As Boolean
End Class

Public Class Borders
    Public Property LineStyle As XlLineStyle
End Class

Public Class PageSetup
    Public Property LeftHeader As String
    Public Property CenterHeader As String
    Public Property RightHeader As String
    Public Property LeftFooter As String
    Public Property CenterFooter As String
    Public Property RightFooter As String
    Public Property LeftMargin As Double
    Public Property RightMargin As Double
    Public Property TopMargin As Double
    Public Property BottomMargin As Double
    Public Property HeaderMargin As Double
    Public Property FooterMargin As Double
    Public Property PrintComments As XlPrintLocation
    Public Property Orientation As XlPageOrientation
    Public Property PaperSize As XlPaperSize
    Public Property Zoom As Object
    Public Property PrintErrors As XlPrintErrors
End Class

Public Enum XlPrintLocation
    xlPrintNoComments = -4142
End Enum

Public Enum XlPageOrientation
    xlPortrait = 1
End Enum

Public Enum XlPaperSize
    xlPaperA4 = 9
End Enum

Public Enum XlPrintErrors
    xlPrintErrorsDisplayed = 0
End Enum

Public Enum XlLineStyle
    xlContinuous = 1
End Enum

Public Enum XlWindowState
    xlMaximized = -4137
End Enum

Public Enum Constants
    xlCenter = -4108
    xlLeft = -4131
    xlTop = -4160
End Enum
