' Stand-in for Microsoft Excel's automation object (CreateObject("Excel.Application")): only the members
' that F_Home.EsportaArticoliExcel.vb calls. The workbook is written as .xlsx through ClosedXML; the caller never shows Excel.
Namespace Global.Excel

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        ''' <summary>
        ''' Quit has an empty body in this stub, unlike Excel, whose Application.Quit closes the
        ''' Excel process.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private Cartella As New ClosedXML.Excel.XLWorkbook

        Sub New()
            ' A new Excel workbook has one sheet, named "Foglio1" by an Italian Excel.
            Cartella.Worksheets.Add("Foglio1")
        End Sub

        Public Function Worksheets(Indice As Integer) As Worksheet
            Return New Worksheet With {.Foglio = Cartella.Worksheet(Indice)}
        End Function

        Public Sub SaveAs(Percorso As String)
            Cartella.SaveAs(Percorso)
        End Sub
    End Class

    Public Class Worksheet
        Friend Foglio As ClosedXML.Excel.IXLWorksheet

        Public Function Range(Indirizzo As String) As Range
            ' As in Excel, "A1:B1:C1:D1" spans from the first to the last cell named.
            Dim Parti = Indirizzo.Split(":"c)
            Return New Range With {.R = Foglio.Range(Parti(0) & ":" & Parti(Parti.Length - 1))}
        End Function
    End Class

    Public Class Range
        Friend R As ClosedXML.Excel.IXLRange

        Public WriteOnly Property Value As Object
            Set(v As Object)
                R.Value = v
            End Set
        End Property

        Public WriteOnly Property ColumnWidth As Double
            Set(v As Double)
                R.Worksheet.Columns(R.RangeAddress.FirstAddress.ColumnNumber, R.RangeAddress.LastAddress.ColumnNumber).Width = v
            End Set
        End Property

        Public WriteOnly Property NumberFormat As String
            Set(v As String)
                R.Style.NumberFormat.Format = v
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font With {.R = R}
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior With {.R = R}
            End Get
        End Property
    End Class

    Public Class Font
        Friend R As ClosedXML.Excel.IXLRange

        Public WriteOnly Property Bold As Boolean
            Set(v As Boolean)
                R.Style.Font.Bold = v
            End Set
        End Property

        Public WriteOnly Property Color As Integer
            Set(v As Integer)
                R.Style.Font.FontColor = ClosedXML.Excel.XLColor.FromColor(System.Drawing.ColorTranslator.FromOle(v))
            End Set
        End Property
    End Class

    Public Class Interior
        Friend R As ClosedXML.Excel.IXLRange

        Public WriteOnly Property Color As Integer
            Set(v As Integer)
                R.Style.Fill.BackgroundColor = ClosedXML.Excel.XLColor.FromColor(System.Drawing.ColorTranslator.FromOle(v))
            End Set
        End Property
    End Class

End Namespace
