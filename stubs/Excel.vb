' Stand-in for Excel, compiled into the program only off Windows: there is no Excel and no COM
' there. CreateObject("Excel.Application") makes this class through its ProgId. It holds only the
' members that the program calls; when it is shown, it writes each sheet's name, filled cells,
' headers and footers to a text file and prints that file's path, so that a run can be read.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Excel.Application")>
Public Class ExcelApplication
    ''' <summary>
    ''' Here the value is only stored and no page setup change waits on it, unlike Excel.
    ''' </summary>
    Public Property PrintCommunication As Boolean = True
    Public ReadOnly Property Workbooks As New ExcelWorkbooks

    Private shown As Boolean

    Public Function InchesToPoints(ByVal inches As Double) As Double
        Return inches * 72
    End Function

    Public Property Visible As Boolean
        Get
            Return shown
        End Get
        Set(ByVal value As Boolean)
            shown = value
            If value Then Console.WriteLine(Write())
        End Set
    End Property

    ' The text file of the run; its path is returned.
    Private Function Write() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "excel-" & Date.Now.ToString("yyyyMMdd-HHmmss-fff") & ".txt")
        Using w As New StreamWriter(path)
            For Each book In Workbooks.Books
                For Each sheet In book.Sheets
                    w.WriteLine("Sheet: " & sheet.Name)
                    For Each cell In sheet.Filled.Where(Function(c) Convert.ToString(c.Value.Value) <> "")
                        w.WriteLine("R" & cell.Key.Item1 & "C" & cell.Key.Item2 & ": " & Convert.ToString(cell.Value.Value))
                    Next
                    Dim p = sheet.PageSetup
                    For Each hf In {("Header", p.LeftHeader, p.CenterHeader, p.RightHeader), ("Footer", p.LeftFooter, p.CenterFooter, p.RightFooter),
                                    ("First page header", p.FirstPage.LeftHeader.Text, p.FirstPage.CenterHeader.Text, p.FirstPage.RightHeader.Text),
                                    ("First page footer", p.FirstPage.LeftFooter.Text, p.FirstPage.CenterFooter.Text, p.FirstPage.RightFooter.Text),
                                    ("Even page header", p.EvenPage.LeftHeader.Text, p.EvenPage.CenterHeader.Text, p.EvenPage.RightHeader.Text),
                                    ("Even page footer", p.EvenPage.LeftFooter.Text, p.EvenPage.CenterFooter.Text, p.EvenPage.RightFooter.Text)}
                        w.WriteLine(hf.Item1 & ": " & Replace(hf.Item2 & " | " & hf.Item3 & " | " & hf.Item4, vbLf, "\n"))
                    Next
                Next
            Next
        End Using
        Return path
    End Function
End Class

Public Class ExcelWorkbooks
    Friend ReadOnly Books As New List(Of ExcelWorkbook)

    Public Function Add() As ExcelWorkbook
        Books.Add(New ExcelWorkbook)
        Return Books(Books.Count - 1)
    End Function
End Class

Public Class ExcelWorkbook
    Friend ReadOnly Sheets As New List(Of ExcelWorksheet) From {New ExcelWorksheet With {.Name = "Лист1"}}

    ' Excel counts sheets from 1.
    Public ReadOnly Property Worksheets(ByVal index As Integer) As ExcelWorksheet
        Get
            Return Sheets(index - 1)
        End Get
    End Property
End Class

Public Class ExcelWorksheet
    ''' <summary>
    ''' This stub accepts any string, unlike Excel, which raises an error for a sheet name over 31
    ''' characters or containing characters such as / or ?.
    ''' </summary>
    Public Property Name As String
    Public ReadOnly Property PageSetup As New ExcelPageSetup
    Friend ReadOnly Filled As New SortedDictionary(Of Tuple(Of Integer, Integer), ExcelRange)

    ''' <summary>
    ''' This stub gives a cell for any row and column, zero or negative included, unlike Excel,
    ''' whose indices start at 1 and which raises an error for 0.
    ''' </summary>
    Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As ExcelRange
        Get
            Dim key = Tuple.Create(row, column)
            If Not Filled.ContainsKey(key) Then Filled(key) = New ExcelRange
            Return Filled(key)
        End Get
    End Property
End Class

Public Class ExcelRange
    Public Property Value As Object
End Class

Public Class ExcelPageSetup
    Public Property PrintErrors As Integer
    Public Property OddAndEvenPagesHeaderFooter As Boolean
    Public Property DifferentFirstPageHeaderFooter As Boolean
    Public Property ScaleWithDocHeaderFooter As Boolean
    Public Property AlignMarginsHeaderFooter As Boolean
    Public Property LeftHeader As String = ""
    Public Property CenterHeader As String = ""
    Public Property RightHeader As String = ""
    Public Property LeftFooter As String = ""
    Public Property CenterFooter As String = ""
    Public Property RightFooter As String = ""
    Public Property TopMargin As Double
    Public Property BottomMargin As Double
    Public ReadOnly Property FirstPage As New ExcelPage
    Public ReadOnly Property EvenPage As New ExcelPage
End Class

Public Class ExcelPage
    Public ReadOnly Property LeftHeader As New ExcelHeaderFooter
    Public ReadOnly Property CenterHeader As New ExcelHeaderFooter
    Public ReadOnly Property RightHeader As New ExcelHeaderFooter
    Public ReadOnly Property LeftFooter As New ExcelHeaderFooter
    Public ReadOnly Property CenterFooter As New ExcelHeaderFooter
    Public ReadOnly Property RightFooter As New ExcelHeaderFooter
End Class

Public Class ExcelHeaderFooter
    Public Property Text As String = ""
End Class
