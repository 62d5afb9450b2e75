' Stand-in for Microsoft Office's Excel interop (Microsoft.Office.Interop.Excel): only the members the
' program's exports call. Cells are kept in a ClosedXML workbook, and SaveAs writes it as a real .xlsx.
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Workbooks As New Workbooks(Me)
        Public ActiveWorkbook As Workbook
        ''' <summary>
        ''' Stored but never read in this stub; in Excel, False suppresses prompts such as the
        ''' overwrite confirmation in SaveAs.
        ''' </summary>
        Public DisplayAlerts As Boolean = True

        ' Cells(r, c) of the active sheet; assigning to it sets the cell's value.
        Public Property Cells(r As Object, c As Object) As Object
            Get
                Return New Range(ActiveWorkbook, ActiveWorkbook.Sheet.Cell(CInt(r), CInt(c)))
            End Get
            Set(value As Object)
                Cells(r, c).Value = value
            End Set
        End Property

        ''' <summary>
        ''' Does nothing here; in Excel interop, Quit closes the Excel application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application
        Friend Sub New(a As Application)
            app = a
        End Sub

        Public Function Add() As Workbook
            app.ActiveWorkbook = New Workbook(app)
            Return app.ActiveWorkbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly book As New XLWorkbook
        Friend ReadOnly Sheet As IXLWorksheet = book.AddWorksheet("Sheet1")
        Private ReadOnly sheetOf As Worksheet
        Public ReadOnly Styles As New Styles

        Friend Sub New(app As Application)
            sheetOf = New Worksheet With {.Application = app, .Columns = New Columns With {.Sheet = Sheet}}
        End Sub

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return sheetOf
            End Get
        End Property

        Public Sub SaveAs(fileName As Object)
            book.SaveAs(CStr(fileName))
        End Sub

        ''' <summary>
        ''' saveChanges is ignored and nothing is written; in Excel, passing True saves the workbook
        ''' before it closes.
        ''' </summary>
        Public Sub Close(Optional saveChanges As Object = Nothing)
            book.Dispose()
        End Sub
    End Class

    Public Class Worksheet
        Public Application As Application
        Public Columns As Columns
    End Class

    Public Class Columns
        Friend Sheet As IXLWorksheet
        Public Sub AutoFit()
            Sheet.Columns().AdjustToContents()
        End Sub
    End Class

    Public Class Styles
        Friend ReadOnly Named As New Dictionary(Of String, Style)
        Public Function Add(name As String) As Style
            Named.Add(name, New Style)
            Return Named(name)
        End Function
    End Class

    Public Class Style
        Public ReadOnly Interior As New Interior
    End Class

    Public Class Interior
        Public Color As Object
    End Class

    ' One cell of the active sheet, as Cells(r, c) returns it.
    Public Class Range
        Private ReadOnly book As Workbook
        Private ReadOnly cell As IXLCell
        Public ReadOnly Font As Font
        Public ReadOnly Borders As Borders

        Friend Sub New(b As Workbook, c As IXLCell)
            book = b
            cell = c
            Font = New Font With {.F = c.Style.Font}
            Borders = New Borders With {.B = c.Style.Border}
        End Sub

        ' Excel is given OLE colour numbers (ColorTranslator.ToOle).
        Friend Shared Function ToXL(v As Object) As XLColor
            Return XLColor.FromColor(System.Drawing.ColorTranslator.FromOle(CInt(v)))
        End Function

        Public Property Value As Object
            Get
                Return cell.Value
            End Get
            Set(v As Object)
                cell.Value = If(IsDBNull(v), "", v)
            End Set
        End Property

        ' The name of a style added to the workbook: the cell takes its fill.
        Public WriteOnly Property Style As Object
            Set(v As Object)
                cell.Style.Fill.BackgroundColor = ToXL(book.Styles.Named(CStr(v)).Interior.Color)
            End Set
        End Property
    End Class

    Public Class Font
        Friend F As IXLFont
        Public WriteOnly Property Size As Object
            Set(v As Object)
                F.FontSize = CDbl(v)
            End Set
        End Property
        Public WriteOnly Property Bold As Object
            Set(v As Object)
                F.Bold = CBool(v)
            End Set
        End Property
        Public WriteOnly Property Color As Object
            Set(v As Object)
                F.FontColor = Range.ToXL(v)
            End Set
        End Property
    End Class

    Public Class Borders
        Friend B As IXLBorder
        Public WriteOnly Property Color As Object
            Set(v As Object)
                B.OutsideBorder = XLBorderStyleValues.Thin
                B.OutsideBorderColor = Range.ToXL(v)
            End Set
        End Property
    End Class
End Namespace
