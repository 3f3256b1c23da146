' Stands in for Excel's COM interop (Microsoft.Office.Interop.Excel): there is no Excel here, so
' the workbooks are read and written as .xlsx files by ClosedXML. Only the members the program
' calls are here.
Imports System.Globalization
Imports ClosedXML.Excel

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As Workbooks
        Public Property ActiveWorkbook As Workbook

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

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

        ''' <summary>
        ''' The cell as it is shown: empty text for an empty cell, a date or time in its number format
        ''' (ClosedXML gives their serial number); a built-in date format (id 14) is the system's short date.
        ''' </summary>
        Public ReadOnly Property Text As String
            Get
                If cell.DataType <> XLDataType.DateTime Then Return cell.GetFormattedString()
                Dim format As String = cell.Style.NumberFormat.Format
                If format = "" Then format = FormatsIntegres(cell.Style.NumberFormat.NumberFormatId)
                Return New ExcelNumberFormat.NumberFormat(format).Format(cell.GetDateTime(), CultureInfo.CurrentCulture)
            End Get
        End Property

        ''' <summary>Excel's built-in date and time formats, which a file names by their id alone.</summary>
        Private Shared Function FormatsIntegres(ByVal id As Integer) As String
            Select Case id
                Case 15 : Return "d-mmm-yy"
                Case 16 : Return "d-mmm"
                Case 17 : Return "mmm-yy"
                Case 18 : Return "h:mm AM/PM"
                Case 19 : Return "h:mm:ss AM/PM"
                Case 20 : Return "h:mm"
                Case 21 : Return "h:mm:ss"
                Case 22 : Return CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern & " h:mm"
                Case Else : Return CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
            End Select
        End Function

        ''' <summary>
        ''' Nothing for an empty cell, as Excel gives; a number, date, Boolean or text otherwise. Text is
        ''' written as text, even when it reads as a date or a number.
        ''' </summary>
        Public Property Value As Object
            Get
                If cell.IsEmpty() Then Return Nothing
                Return cell.Value
            End Get
            Set(ByVal v As Object)
                cell.SetValue(v)
            End Set
        End Property
    End Class

End Namespace
