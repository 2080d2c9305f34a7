' Fills blank cells in an Excel range. updateMyFields presets the start and end boxes from the
' current selection. On OK the direction, fill mode and typed value are stored in fields, and
' fillRows or fillCols is passed to a BusyBox, which calls it with a BackgroundWorker. Each fill
' walks the range between fromCell and toCell on the active sheet. It gives blank cells the value
' of the last non-blank cell, a copy of that cell, or the typed value, reports percent progress
' and stops when cancellation is requested. Both fills set myExcel to Nothing at the end, so
' another run needs updateMyFields or the constructor first.
Imports System.ComponentModel    'for the BackgroundWorker

''' <summary>
''' Dialog that reads a start cell, an end cell and the fill options, then hands the fill to a
''' BusyBox, which runs it with a BackgroundWorker.
''' </summary>
Public Class FillDialog

    ''' <summary>
    ''' A new BusyBox is created on every OK click; it receives the fill method and supplies the
    ''' BackgroundWorker.
    ''' </summary>
    Private myBusyBox As BusyBox
    Private fromCell, toCell As String
    ''' <summary>
    ''' Both fill methods read this to choose the loop's start, end and step.
    ''' </summary>
    Private myDirection As Boolean 'direction; false - left to right/top to bottom; true -  right to left/bottom to top
    Private myValueTypePrev As Boolean 'type of filling (new value = old value?); true is use previous,
    Private myValueTypePrevC As Boolean 'type of filling (new value = copy of previous cell); true if copy previous
    Private myValue As String 'value with which we will fill the cells

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        myDirection = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
        myBusyBox = New BusyBox
        myBusyBox.Show()

        ' In a single-line If, everything after Else belongs to the Else branch, so the typed
        ' value is read only when UsePrev is unchecked.
        If UsePrev.Checked = True Then myValueTypePrev = True Else myValueTypePrev = False : myValue = Val.Text

        ' Reset on every click because the field keeps its value between runs.
        myValueTypePrevC = False
        If UsePrevC.Checked = True Then myValueTypePrevC = True
        ' Column mode calls fillCols, which moves across each row; otherwise fillRows moves down
        ' each column. The fields are set before addProcess so the fill sees them.
        If ColRadio.Checked = True Then
            If directionCol.Text = "Right to Left" Then myDirection = True
            fromCell = StartCell.Text
            toCell = EndCell.Text
            myBusyBox.addProcess(AddressOf fillCols)
            myBusyBox.Refresh()
        Else
            If directionRow.Text = "Bottom to Top" Then myDirection = True
            fromCell = StartCell.Text
            toCell = EndCell.Text
            myBusyBox.addProcess(AddressOf fillRows)
            myBusyBox.Refresh()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Example: 28 gives 1 and 2, so "AB". 52 gives 2 and 0, adjusted to 1 and 26, so "AZ". At most
    ''' two letters are produced.
    ''' </summary>
    Function GetExcelColumn(ByVal iCellNo As Integer) As String
        'transforms 1,2 -> A,B
        If iCellNo < 27 Then
            GetExcelColumn = Chr(iCellNo + 64)
        Else
            Dim iColumn As Integer = iCellNo \ 26
            Dim iCol As Integer = iCellNo Mod 26
            If iCol = 0 Then
                iCol = 26
                iColumn = iColumn - 1 'Decrement for Z column remainder.
            End If
            GetExcelColumn = Chr(iColumn + 64) & Chr(iCol + 64)
        End If
    End Function

    ''' <summary>
    ''' Example: a selection over rows 3–7 and columns 2–4 sets StartCell to B3 and EndCell to D7.
    ''' Also replaces myExcel, which the fills clear.
    ''' </summary>
    Public Sub updateMyFields(ByVal theApp As Excel._Application)
        myExcel = theApp
        If Not (myExcel Is Nothing) Then
            With myExcel
                Dim selRange As Excel.Range = .Selection
                Dim firstRow, lastRow, firstCol, lastCol As Long
                firstRow = selRange.Rows(1).row
                lastRow = selRange.Rows(selRange.Rows.Count).row
                firstCol = selRange.Columns(1).Column
                lastCol = selRange.Columns(selRange.Columns.Count).Column
                StartCell.Text = GetExcelColumn(firstCol) & Trim(Str(firstRow))
                EndCell.Text = GetExcelColumn(lastCol) & Trim(Str(lastRow))
            End With
        End If
    End Sub

    Public Function fillRows(ByVal worker As BackgroundWorker) As Boolean
        Dim range1 As Excel.Range
        Dim sheet1 As Excel.Worksheet
        Dim firstRow, lastRow As Integer
        With myExcel
            sheet1 = .ActiveWorkbook.ActiveSheet
            range1 = sheet1.Range(fromCell, toCell)
        End With
        Dim i, j, x As Integer
        firstRow = 1
        lastRow = range1.Rows.Count

        ' x is the loop step. Bottom-to-top swaps the bounds so the loop runs from the last row
        ' down to 1 with step -1.
        x = 1
        If myDirection = True Then
            lastRow = 1
            firstRow = range1.Rows.Count : x = -1
        End If
        ' From here on, any runtime error moves on to the next statement instead of ending the
        ' fill.
        On Error Resume Next
        For j = 1 To range1.Columns.Count
            ' Reset for each column, so no value carries over from the previous column.
            Dim prevRange As Excel.Range = Nothing
            If myValueTypePrev = False Then
                prevRange.Value = myValue
            End If
            For i = firstRow To lastRow Step x
                ' A blank cell is filled. A non-blank cell becomes the source for the blank cells
                ' after it in the walk direction.
                If range1.Cells(i, j).value.ToString() = "" Then
                    range1.Cells(i, j).value = prevRange.Value
                    If myValueTypePrevC = True Then
                        prevRange.Copy(range1.Cells(i, j))
                    End If
                    If myValueTypePrev = False And myValueTypePrevC = False Then
                        range1.Cells(i, j).value = myValue
                    End If
                Else
                    prevRange = range1.Cells(i, j)
                End If
                If worker.CancellationPending Then
                    Return True
                Else
                    ' Example: with 4 rows and 3 columns, moving forward at j=2, i=3, the result
                    ' is (4+2+1)/12*100, which rounds to 58.
                    worker.ReportProgress(CInt(((j - 1) * range1.Rows.Count + Math.Abs(i - firstRow) + 1) / (range1.Columns.Count * range1.Rows.Count) * 100))
                End If

            Next i
        Next j
        myExcel = Nothing
    End Function

    Public Function fillCols(ByVal worker As BackgroundWorker) As Boolean
        Dim range1 As Excel.Range
        Dim sheet1 As Excel.Worksheet
        Dim firstColumn, lastColumn As Integer
        With myExcel
            sheet1 = .ActiveWorkbook.ActiveSheet
            range1 = sheet1.Range(fromCell, toCell)
        End With
        Dim i, j, x As Integer
        firstColumn = 1
        lastColumn = range1.Columns.Count

        x = 1
        If myDirection = True Then
            lastColumn = 1
            firstColumn = range1.Columns.Count : x = -1
        End If
        Dim prevVal As String = ""
        On Error Resume Next
        For i = 1 To range1.Rows.Count

            ' prevVal and prevRange start fresh on each row.
            prevVal = ""
            Dim prevRange As Excel.Range = Nothing
            If myValueTypePrev = False And myValueTypePrevC = False Then
                prevVal = myValue 'use custom value as previous one
            End If

            For j = firstColumn To lastColumn Step x

                If range1.Cells(i, j).value.ToString() = "" Then
                    range1.Cells(i, j).value = prevVal
                    If myValueTypePrevC = True Then prevRange.Copy(range1.Cells(i, j))
                Else
                    prevVal = range1.Cells(i, j).value.ToString
                    prevRange = range1.Cells(i, j)
                End If
                ' In typed-value mode, prevVal goes back to myValue after every cell, so non-blank
                ' cells never carry their value forward.
                If myValueTypePrev = False And myValueTypePrevC = False Then
                    prevVal = myValue 'use custom value as previous one
                End If
                If worker.CancellationPending Then
                    Return True
                Else
                    ' The same percentage formula as fillRows, with rows and columns swapped.
                    worker.ReportProgress(CInt(((i - 1) * range1.Columns.Count + Math.Abs(j - firstColumn) + 1) / (range1.Columns.Count * range1.Rows.Count) * 100))
                End If

            Next j
        Next i
        myExcel = Nothing
    End Function

    Private myExcel As Excel._Application
    ''' <summary>
    ''' Stores the application whose selection and active sheet the dialog uses.
    ''' </summary>
    Sub New(ByVal theApp As Excel._Application)

        ' This call is required by the designer.
        InitializeComponent()

        myExcel = theApp

    End Sub

End Class
