' Stands in for Excel's COM interop (Microsoft.Office.Interop.Excel): there is no Excel here, so
' the workbooks are read and written as .xlsx files by ClosedXML. Only the members the program
' calls are here.
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As Workbooks
        Public Property ActiveWorkbook As Workbook

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return ActiveWorkbook.ActiveSheet
            End Get
        End Property

        Public Sub Quit()
            If ActiveWorkbook IsNot Nothing Then ActiveWorkbook.Close()
            ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly owner As Application

        Friend Sub New(ByVal app As Application)
            owner = app
        End Sub

        Public Function Open(ByVal Filename As String) As Workbook
            owner.ActiveWorkbook = New Workbook(New XLWorkbook(Filename))
            Return owner.ActiveWorkbook
        End Function

        Public Function Add() As Workbook
            Dim book As New XLWorkbook()
            book.AddWorksheet("Feuil1")
            owner.ActiveWorkbook = New Workbook(book)
            Return owner.ActiveWorkbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly book As XLWorkbook

        Friend Sub New(ByVal xlBook As XLWorkbook)
            book = xlBook
        End Sub

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return New Worksheet(book.Worksheet(1))
            End Get
        End Property

        Public Sub SaveAs(ByVal Filename As String)
            book.SaveAs(Filename)
        End Sub

        Public Sub Close()
            book.Dispose()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As IXLWorksheet

        Friend Sub New(ByVal xlSheet As IXLWorksheet)
            sheet = xlSheet
        End Sub

        Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Range
            Get
                Return New Range(sheet.Cell(row, column))
            End Get
        End Property
    End Class

    Public Class Range
        Private ReadOnly cell As IXLCell

        Friend Sub New(ByVal xlCell As IXLCell)
            cell = xlCell
        End Sub

        ''' <summary>The cell as it is shown: empty text for an empty cell.</summary>
        Public ReadOnly Property Text As String
            Get
                Return cell.GetFormattedString()
            End Get
        End Property

        ''' <summary>Nothing for an empty cell, as Excel gives; a number, date, Boolean or text otherwise.</summary>
        Public Property Value As Object
            Get
                If cell.IsEmpty() Then Return Nothing
                Return cell.Value
            End Get
            Set(ByVal v As Object)
                cell.Value = v
            End Set
        End Property
    End Class

End Namespace
