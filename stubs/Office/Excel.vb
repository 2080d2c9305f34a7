' Stand-in for Excel's object model (Microsoft.Office.Interop.Excel): only the members the add-in
' calls, over a real workbook that ClosedXML loads, evaluates and changes.
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSheetVisibility
        xlSheetHidden = 0
        xlSheetVeryHidden = 2
        xlSheetVisible = -1
    End Enum

    Public Class _Application
        ''' <summary>Opens the workbook and selects a range such as Sheet1!B2:D6 (host only).</summary>
        Public Sub New(ByVal workbookPath As String, ByVal selection As String)
            ' Excel calculates a workbook as it opens it; a file from another tool may store no formula values.
            Dim document As New XLWorkbook(workbookPath)
            document.RecalculateAllFormulas()
            ActiveWorkbook = New Workbook(document)
            Dim cut As Integer = selection.LastIndexOf("!"c)
            Dim sheet As Worksheet = ActiveWorkbook.Sheets.First(Function(s) cut < 0 OrElse s.Sheet.Name = selection.Substring(0, cut).Trim("'"c))
            sheet.Activate()
            Me.Selection = sheet.Range(selection.Substring(cut + 1))
        End Sub

        Public ReadOnly Property ActiveWorkbook As Workbook
        Public Property Selection As Object

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return ActiveWorkbook.ActiveSheet
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return ActiveWorkbook.ActiveSheet.Rows
            End Get
        End Property
    End Class

    Public Class Workbook
        Public Sub New(ByVal document As XLWorkbook)
            Me.Document = document
            For Each ws As IXLWorksheet In document.Worksheets
                Sheets.Add(New Worksheet(Me, ws))
            Next
            ActiveSheet = If(Sheets.FirstOrDefault(Function(s) s.Sheet.TabActive), Sheets(0))
            Windows.Add(New Window(Me))
        End Sub

        Public ReadOnly Property Document As XLWorkbook
        ''' <summary>
        ''' Excel's collections count from 1, but this list and Windows below count from 0, so
        ''' Sheets(1) here is the second sheet.
        ''' </summary>
        Public ReadOnly Property Sheets As New List(Of Worksheet)
        ''' <summary>The worksheets; ClosedXML reads no chart sheets, so these are all the sheets.</summary>
        Public ReadOnly Property Worksheets As List(Of Worksheet)
            Get
                Return Sheets
            End Get
        End Property
        Public ReadOnly Property Windows As New List(Of Window)
        Public Property ActiveSheet As Worksheet
    End Class

    Public Class _Worksheet
        Private ReadOnly book As Workbook

        Public Sub New(ByVal book As Workbook, ByVal sheet As IXLWorksheet)
            Me.book = book
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property Sheet As IXLWorksheet

        ''' <summary>Makes this the active sheet; as in Excel, a hidden sheet cannot be.</summary>
        Public Sub Activate()
            ' Excel refuses with a COMException; this stub throws InvalidOperationException
            ' instead.
            If Visible <> XlSheetVisibility.xlSheetVisible Then Throw New InvalidOperationException("A hidden sheet cannot be activated.")
            book.ActiveSheet = CType(Me, Worksheet)
            Sheet.SetTabActive()
        End Sub

        Public Property Visible As XlSheetVisibility
            Get
                Return If(Sheet.Visibility = XLWorksheetVisibility.Visible, XlSheetVisibility.xlSheetVisible,
                          If(Sheet.Visibility = XLWorksheetVisibility.Hidden, XlSheetVisibility.xlSheetHidden, XlSheetVisibility.xlSheetVeryHidden))
            End Get
            Set(ByVal value As XlSheetVisibility)
                Sheet.Visibility = If(value = XlSheetVisibility.xlSheetVisible, XLWorksheetVisibility.Visible,
                                      If(value = XlSheetVisibility.xlSheetHidden, XLWorksheetVisibility.Hidden, XLWorksheetVisibility.VeryHidden))
            End Set
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sheet, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber, RangeKind.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Sheet, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber, RangeKind.Columns)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet, 1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber, RangeKind.Cells)
            End Get
        End Property

        ''' <summary>A range by address ("B2", "B2:D6"), or the range spanning two addresses.</summary>
        Public ReadOnly Property Range(ByVal cell1 As Object, Optional ByVal cell2 As Object = Nothing) As Range
            Get
                ' Only address strings are read here; Excel also accepts Range objects for either
                ' argument, which CStr cannot convert.
                Dim a As IXLRangeAddress = Sheet.Range(CStr(cell1)).RangeAddress
                Dim b As IXLRangeAddress = If(cell2 Is Nothing, a, Sheet.Range(CStr(cell2)).RangeAddress)
                Return New Range(Sheet, Math.Min(a.FirstAddress.RowNumber, b.FirstAddress.RowNumber),
                                 Math.Min(a.FirstAddress.ColumnNumber, b.FirstAddress.ColumnNumber),
                                 Math.Max(a.LastAddress.RowNumber, b.LastAddress.RowNumber),
                                 Math.Max(a.LastAddress.ColumnNumber, b.LastAddress.ColumnNumber), RangeKind.Cells)
            End Get
        End Property

        ''' <summary>Evaluates a formula on this sheet: Boolean, Double or String, or an error code for a formula that cannot be evaluated.</summary>
        Public Function Evaluate(ByVal name As Object) As Object
            Try
                Return CellValues.ToObject(Sheet.Evaluate(CStr(name)))
            Catch ex As Exception
                Return CellValues.ErrorCode(XLError.NameNotRecognized)
            End Try
        End Function
    End Class

    Public Class Worksheet
        Inherits _Worksheet
        Public Sub New(ByVal book As Workbook, ByVal sheet As IXLWorksheet)
            MyBase.New(book, sheet)
        End Sub
    End Class

    Public Class Window
        Private ReadOnly book As Workbook

        Public Sub New(ByVal book As Workbook)
            Me.book = book
        End Sub

        ''' <summary>Freezes or unfreezes the panes of the active sheet, at the top-left cell of its view.</summary>
        Public WriteOnly Property FreezePanes As Boolean
            Set(ByVal value As Boolean)
                ' Excel freezes above and left of the active cell. This stub uses the top-left
                ' cell of the sheet's view instead, so a view scrolled to C5 freezes four rows and
                ' two columns.
                Dim view As IXLSheetView = book.ActiveSheet.Sheet.SheetView
                If value Then
                    Dim topLeft As IXLAddress = view.TopLeftCellAddress
                    view.Freeze(If(topLeft Is Nothing, 0, topLeft.RowNumber - 1), If(topLeft Is Nothing, 0, topLeft.ColumnNumber - 1))
                Else
                    view.Freeze(0, 0)
                End If
            End Set
        End Property
    End Class

    Public Enum RangeKind
        Cells
        Rows
        Columns
    End Enum

    ''' <summary>A block of cells; the Rows and Columns of a range index and count by row or column.</summary>
    Public Class Range
        Implements IEnumerable

        Private ReadOnly sheet As IXLWorksheet
        Private ReadOnly top, left, bottom, right As Integer
        Private ReadOnly kind As RangeKind

        Public Sub New(ByVal sheet As IXLWorksheet, ByVal top As Integer, ByVal left As Integer, ByVal bottom As Integer, ByVal right As Integer, ByVal kind As RangeKind)
            Me.sheet = sheet
            Me.top = top
            Me.left = left
            Me.bottom = bottom
            Me.right = right
            Me.kind = kind
        End Sub

        Default Public ReadOnly Property Item(ByVal rowIndex As Object, Optional ByVal columnIndex As Object = Nothing) As Range
            Get
                Dim i As Integer = CInt(rowIndex)
                Select Case kind
                    Case RangeKind.Rows
                        Return New Range(sheet, top + i - 1, left, top + i - 1, right, RangeKind.Rows)
                    Case RangeKind.Columns
                        Return New Range(sheet, top, left + i - 1, bottom, left + i - 1, RangeKind.Columns)
                End Select
                Dim r, c As Integer
                If columnIndex Is Nothing Then
                    r = top + (i - 1) \ (right - left + 1)
                    c = left + (i - 1) Mod (right - left + 1)
                Else
                    r = top + i - 1
                    c = left - 1 + If(TypeOf columnIndex Is String, XLHelper.GetColumnNumberFromLetter(CStr(columnIndex)), CInt(columnIndex))
                End If
                Return New Range(sheet, r, c, r, c, RangeKind.Cells)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(sheet, top, left, bottom, right, RangeKind.Rows)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(sheet, top, left, bottom, right, RangeKind.Columns)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(sheet, top, left, bottom, right, RangeKind.Cells)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case kind
                    Case RangeKind.Rows : Return bottom - top + 1
                    Case RangeKind.Columns : Return right - left + 1
                End Select
                Return (bottom - top + 1) * (right - left + 1)
            End Get
        End Property

        Public ReadOnly Property Row As Integer
            Get
                Return top
            End Get
        End Property

        Public ReadOnly Property Column As Integer
            Get
                Return left
            End Get
        End Property

        Private ReadOnly Property FirstCell As IXLCell
            Get
                Return sheet.Cell(top, left)
            End Get
        End Property

        ''' <summary>The first cell's value (Nothing when empty); setting it sets every cell, as typed into Excel.</summary>
        Public Property Value As Object
            Get
                ' For a block of several cells, Excel returns a two-dimensional array; this stub
                ' returns only the top-left cell's value.
                Return CellValues.ToObject(FirstCell.Value)
            End Get
            Set(ByVal value As Object)
                ' Every cell gets the same value, so an array is not spread over the cells as
                ' Excel would spread it.
                For Each cell As IXLCell In sheet.Range(top, left, bottom, right).Cells(False)
                    Dim text As String = If(value Is Nothing, "", value.ToString())
                    If text = "" Then
                        cell.Value = Blank.Value
                    ElseIf text.StartsWith("=") Then
                        cell.FormulaA1 = text
                    ElseIf TypeOf value Is String AndAlso IsNumeric(text) Then
                        cell.Value = CDbl(text)
                    Else
                        cell.Value = XLCellValue.FromObject(value)
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                ' Only the top-left cell's formatted text is read, whatever the block's size,
                ' where Excel gives Null when the cells' texts differ.
                Return FirstCell.GetFormattedString()
            End Get
        End Property

        ''' <summary>Hides or shows the range's rows (columns, for a range of columns).</summary>
        Public WriteOnly Property Hidden As Boolean
            Set(ByVal value As Boolean)
                ' Any range that is not a range of columns hides its rows, even a plain block of
                ' cells, which Excel refuses unless the range covers whole rows or columns.
                If kind = RangeKind.Columns Then
                    For Each col As IXLColumn In If(right - left > 1000, sheet.Columns().Where(Function(x) x.ColumnNumber() >= left AndAlso x.ColumnNumber() <= right), Enumerable.Range(left, right - left + 1).Select(Function(n) sheet.Column(n)))
                        If value Then col.Hide() Else col.Unhide()
                    Next
                Else
                    For Each r As IXLRow In If(bottom - top > 1000, sheet.Rows().Where(Function(x) x.RowNumber() >= top AndAlso x.RowNumber() <= bottom), Enumerable.Range(top, bottom - top + 1).Select(Function(n) sheet.Row(n)))
                        If value Then r.Hide() Else r.Unhide()
                    Next
                End If
            End Set
        End Property

        ''' <summary>Copies the cells, formulas adjusted, to the destination's top-left cell.</summary>
        Public Sub Copy(ByVal destination As Object)
            Dim target As Range = CType(destination, Range)
            target.FirstCell.CopyFrom(sheet.Range(top, left, bottom, right))
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Enumerable.Range(1, Count).Select(Function(i) Item(i)).GetEnumerator()
        End Function

    End Class

    Friend Module CellValues
        Public Function ToObject(ByVal v As XLCellValue) As Object
            Select Case v.Type
                Case XLDataType.Blank : Return Nothing
                Case XLDataType.Boolean : Return v.GetBoolean()
                Case XLDataType.Number : Return v.GetNumber()
                Case XLDataType.Text : Return v.GetText()
                Case XLDataType.Error : Return ErrorCode(v.GetError())
                Case XLDataType.DateTime : Return v.GetDateTime()
            End Select
            Return v.GetTimeSpan()
        End Function

        ''' <summary>Excel's error values as the object model hands them on (#NULL! ... #N/A).</summary>
        Public Function ErrorCode(ByVal e As XLError) As Integer
            Select Case e
                Case XLError.NullValue : Return -2146826288
                Case XLError.DivisionByZero : Return -2146826281
                Case XLError.IncompatibleValue : Return -2146826273
                Case XLError.CellReference : Return -2146826265
                Case XLError.NameNotRecognized : Return -2146826259
                Case XLError.NumberInvalid : Return -2146826252
            End Select
            Return -2146826246
        End Function
    End Module

End Namespace
