' Lets the user set conditions on the columns of the current Excel selection, then hides or shows
' each row in a range by those conditions. updateHideRowsDialog fills the grid with one condition
' row per selected column and fills the start and end row boxes. OK hands hideMyRows to a BusyBox,
' which calls it with a BackgroundWorker. For each sheet row, hideMyRows asks buildEq for one
' formula per active grid row, evaluates it on the active sheet and combines the results. myExcel
' must be set, by the constructor or updateHideRowsDialog, before hideMyRows runs.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class HideRowsDialog
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub EvalData_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles EvalData.RowsAdded

    End Sub

    Friend WithEvents myActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents myColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Eq As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Val As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AndNext As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' The dialog hides itself before the row work is queued, so the BusyBox is shown in its place.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
        myBusyBox = New BusyBox
        myBusyBox.Show()
        myBusyBox.addProcess(AddressOf hideMyRows)
        myBusyBox.Refresh()


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub
    Private myExcel As Excel._Application
    Private myBusyBox As BusyBox

    ''' <summary>
    ''' Stores theApp, then rebuilds the grid from the current selection. If theApp is Nothing it
    ''' returns and leaves the grid and row boxes unchanged.
    ''' </summary>
    Public Sub updateHideRowsDialog(ByVal theApp As Excel._Application)

        Dim aCol As Excel.Range
        Dim aRow As DataGridViewRow
        myExcel = theApp
        Dim n As Integer
        Dim ColIndex, ValIndex, EqIndex, ActiveIndex As Integer
        If myExcel Is Nothing Then
            Exit Sub
        End If

        With myExcel
            With CType(.Selection, Excel.Range)
                Dim bRange As Excel.Range = .Rows(1)
                ' Str puts a leading space before non-negative numbers, so row 5 becomes " 5".
                ' hideMyRows converts the text back to an Integer.
                StartRow.Text = Str(bRange.Row)
                bRange = .Rows(.Rows.Count)
                EndRow.Text = Str(bRange.Row)
                EvalData.Rows.Clear()
                ' At most 255 condition rows are made, however many columns are selected.
                n = Math.Min(.Columns.Count, 255)
                EvalData.Rows.Add(n)
                ActiveIndex = EvalData.Columns.Item("myActive").Index
                ColIndex = EvalData.Columns.Item("myColumn").Index

                ValIndex = EvalData.Columns.Item("Val").Index
                EqIndex = EvalData.Columns.Item("Eq").Index
                Dim AndIndex As Integer = EvalData.Columns.Item("AndNext").Index

                For i As Integer = 1 To n

                    aRow = EvalData.Rows(i - 1)
                    aCol = .Columns(i)
                    aRow.Cells(ActiveIndex).Value = True
                    ' Uses the sheet column number, not the position in the selection, so a
                    ' selection starting at column C gives "C" on the first grid row.
                    aRow.Cells(ColIndex).Value = GetExcelColumn(aCol.Column)
                    aRow.Cells(EqIndex).Value = "="
                    aRow.Cells(ValIndex).Value = 0
                    aRow.Cells(AndIndex).Value = "AND"

                Next
            End With
        End With

    End Sub
    ''' <summary>
    ''' Turns a 1-based column number into one or two letters. For example, 28 gives 1 and remainder
    ''' 2, so "AB". For 52 the remainder is 0, so the code shifts to 1 and 26, giving "AZ".
    ''' </summary>
    Public Function GetExcelColumn(ByVal iCellNo As Integer) As String

        Dim iColumn As Integer, iCol As Integer

        If iCellNo < 27 Then Return Chr(iCellNo + 64)

        iColumn = iCellNo \ 26
        iCol = iCellNo Mod 26
        If iCol = 0 Then iCol = 26 : iColumn -= 1 'Decrement for Z column remainder.

        Return Chr(iColumn + 64) & Chr(iCol + 64)
    End Function

    ''' <summary>
    ''' Non-numeric text is wrapped in double quotes so it reads as an Excel string literal. For
    ''' example, abc becomes "abc", while 12 stays 12.
    ''' </summary>
    Public Function getMyVal(ByVal val_string As String) As String
        Dim myVal As String
        myVal = val_string
        If IsNumeric(val_string) = False Then
            myVal = """" + val_string + """"
        End If

        Return myVal
    End Function

    ''' <summary>
    ''' Returns "" for an inactive grid row, and hideMyRows skips those rows. Comparison operators
    ''' give a cell reference. For example, column B, row 7, "&gt;" and 5 build "($B" then "($B7"
    ''' then "($B7&gt; 5)". The text operators instead embed the cell's current value as a quoted
    ''' literal.
    ''' </summary>
    Public Function buildEq(ByVal aRow As DataGridViewRow, ByVal rowIdx As Integer) As String

        Dim sCellVal, sCol, sEq As String
        Dim ColIndex, ValIndex, EqIndex, ActiveIndex As Integer
        Dim IsActive As Boolean

        buildEq = ""
        ActiveIndex = EvalData.Columns.Item("myActive").Index
        ColIndex = EvalData.Columns.Item("myColumn").Index

        ValIndex = EvalData.Columns.Item("Val").Index
        EqIndex = EvalData.Columns.Item("Eq").Index

        IsActive = aRow.Cells(ActiveIndex).Value
        If IsActive = True Then

            buildEq = "($"
            sCol = aRow.Cells(ColIndex).Value
            buildEq += sCol
            buildEq = Trim(buildEq) & rowIdx
            Dim xlSheet As Excel.Worksheet
            xlSheet = myExcel.ActiveSheet
            ' Cells accepts the column letter as its second argument.
            sCellVal = xlSheet.Cells(rowIdx, sCol).Value
            sEq = aRow.Cells(EqIndex).Value
            buildEq += sEq
            buildEq += " "
            Dim myVal As String = getMyVal(aRow.Cells(ValIndex).Value)
            Select Case sEq

                Case "CONTAINS"

                    buildEq = "NOT(ISERR(SEARCH(" + myVal + ", " + Chr(34) + sCellVal + Chr(34) + ")))"
                Case "NOT CONTAINS"
                    buildEq = "ISERR(SEARCH(" + myVal + ", " + Chr(34) + sCellVal + Chr(34) + "))"
                Case "EXACT"
                    buildEq = "EXACT(" + myVal + ", " + Chr(34) + sCellVal + Chr(34) + ")"

                Case "NOT EXACT"
                    buildEq = "NOT(EXACT(" + myVal + ", " + Chr(34) + sCellVal + Chr(34) + "))"

                Case Else
                    If IsNumeric(sCellVal) = False AndAlso IsNumeric(myVal) = True Then
                        sCellVal = 0
                    End If
                    buildEq += myVal
                    buildEq += ")"

            End Select
        End If

    End Function

    Public Function hideMyRows(ByVal worker As System.ComponentModel.BackgroundWorker) As Boolean

        Dim aRow As DataGridViewRow
        Dim sAnd As String
        Dim formula As String
        Dim include, bCurrCol As Boolean

        Dim AndIndex As Integer = EvalData.Columns.Item("AndNext").Index
        Dim xlRange As Excel.Range

        With myExcel
            Dim firstRow, lastRow, rowIdx As Integer
            firstRow = StartRow.Text
            lastRow = EndRow.Text
            For rowIdx = firstRow To lastRow

                xlRange = .Rows(rowIdx)
                ' Each sheet row starts with include True and the connector AND, so the first
                ' active condition alone sets the starting result.
                sAnd = "AND"
                include = True
                For Each aRow In EvalData.Rows

                    formula = buildEq(aRow, rowIdx)
                    If formula <> "" Then

                        ' An error value, from the formula or a cell it reads, is not True.
                        Dim result As Object = .ActiveSheet.Evaluate(formula)
                        ' Any result that is not a Boolean counts as False.
                        bCurrCol = TypeOf result Is Boolean AndAlso result
                        Select Case sAnd
                            Case "AND"
                                include = include AndAlso bCurrCol
                            Case "OR"
                                include = include Or bCurrCol
                            Case "XOR"
                                include = include Xor bCurrCol
                        End Select
                    End If
                    ' Cancellation is checked after each grid row. Returning False leaves the rows
                    ' already processed as they were set.
                    If worker.CancellationPending = True Then
                        Return False

                    End If
                    ' The connector chosen on this grid row joins the next active condition; a
                    ' blank connector means AND.
                    sAnd = aRow.Cells(AndIndex).Value
                    If sAnd = "" Then
                        sAnd = "AND"
                    End If
                Next
                ' Rows whose combined condition is True are hidden, and all other rows in the
                ' range are made visible.
                xlRange.Hidden = include
                ' The percentage counts rows done. For rows 10 to 29, finishing row 14 reports 5 /
                ' 20 * 100 = 25.
                worker.ReportProgress(Math.Min(100, (rowIdx - firstRow + 1) / (lastRow - firstRow + 1) * 100))
            Next
        End With

        Return True
    End Function

    Public Sub New(ByVal theApp As Excel._Application)

        ' This call is required by the designer.
        InitializeComponent()
        myExcel = theApp
        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
