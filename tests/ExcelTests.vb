Imports System.ComponentModel
Imports ClosedXML.Excel
Imports DocumentFormat.OpenXml
Imports NorvaBex

Public Class ExcelTests
    Inherits HostedTest

    ''' <summary>
    ''' Reads Sheet1's range cell by cell and joins each cell's formatted text with commas, so an
    ''' empty cell leaves an empty slot: A1:A3 holding x, blank, y gives "x,,y".
    ''' </summary>
    Private Shared Function Column(ByVal app As Excel._Application, ByVal range As String) As String
        Return String.Join(",", Sheet(app, "Sheet1").Range(range).Cells().Select(Function(c) c.GetFormattedString()))
    End Function

    ''' <summary>
    ''' Writes a comma list into the range in the order the range enumerates its cells. An entry
    ''' starting with "=" becomes a formula, a numeric entry a number and any other non-empty entry
    ''' text. An empty entry leaves its cell blank, so "Paris,France,12," leaves B2 empty. A list
    ''' with more entries than the range has cells runs past the end of the cell list.
    ''' </summary>
    Private Shared Sub Fill(ByVal wb As XLWorkbook, ByVal range As String, ByVal values As String)
        Dim cells = wb.Worksheet("Sheet1").Range(range).Cells().ToList()
        Dim parts() As String = values.Split(","c)
        For i As Integer = 0 To parts.Length - 1
            If parts(i).StartsWith("=") Then
                cells(i).FormulaA1 = parts(i)
            ElseIf parts(i) <> "" Then
                cells(i).Value = If(IsNumeric(parts(i)), CType(CDbl(parts(i)), XLCellValue), parts(i))
            End If
        Next
    End Sub

    <Fact>
    Public Sub MapItAndSearchItSendEachSelectedCellsText()
        ' A1:B2 gets Paris, France, 12 and a blank B2; each cell contributes "+" and its text, so
        ' the blank cell adds a bare "+" at the end of "+Paris+France+12+".
        Dim app As Excel._Application = NewWorkbook("Sheet1!A1:B2", Sub(wb) Fill(wb, "A1:B2", "Paris,France,12,"))
        Dim addin As AddinModule = Start("Excel", app)
        ChooseSites(addin, {"Google"}, {"Google Maps"})
        ' The result of this first call is discarded; the assertion below expects exactly the four
        ' addresses the clicks produce.
        Opened()
        ' The expected list below follows this click order: two map addresses, then two search
        ' addresses.
        For Each control As String In {"eMapItBut", "ecmMapIt", "eSearchItBut", "exmmSearchIt"}
            Click(addin, control)
        Next
        Assert.Equal({MapAddress & "+Paris+France+12+",
                      MapAddress & "+Paris+France+12+",
                      SearchAddress & "+Paris+France+12+",
                      SearchAddress & "+Paris+France+12+"}, Opened())
    End Sub

    ''' <summary>Sets the Fill the Blanks dialog as a user would, and clicks OK or Cancel.</summary>
    Private Shared Sub FillDialogWith(ByVal byColumn As Boolean, ByVal direction As String, ByVal mode As String, ByVal value As String, ByVal ok As Boolean, Optional ByVal fields As List(Of String) = Nothing)
        ' The tests call this before the click that opens the dialog. The handler first records
        ' the start and end cells the dialog filled in itself, then sets row or column mode,
        ' direction, fill mode and value by control name, and only then presses OK or Cancel.
        WhenShown(Of FillDialog)(Sub(f)
                                     If fields IsNot Nothing Then fields.Add(Find(Of TextBox)(f, "StartCell").Text & ":" & Find(Of TextBox)(f, "EndCell").Text)
                                     Find(Of RadioButton)(f, If(byColumn, "ColRadio", "RowRadio")).Checked = True
                                     Find(Of ComboBox)(f, If(byColumn, "directionCol", "directionRow")).Text = direction
                                     Find(Of RadioButton)(f, mode).Checked = True
                                     Find(Of TextBox)(f, "Val").Text = value
                                     Find(Of Button)(f, If(ok, "OK_Button", "Cancel_Button")).PerformClick()
                                 End Sub)
    End Sub

    ''' <summary>
    ''' Bottom to Top fills a blank from the cell below, so in ",x,,y," A1 takes x, A3 takes y and
    ''' A5, with nothing below it, stays blank. UsePrevC copies the previous formula with its
    ''' reference shifted: B1 =A1*2 gives 2, C1 becomes =B1*2 giving 4, D1 =C1*2 giving 8.
    ''' </summary>
    <Theory>
    <InlineData(False, "Top to Bottom", "UsePrev", "", "A1:A5", "x,,,y,", "x,x,x,y,y")>
    <InlineData(False, "Bottom to Top", "UsePrev", "", "A1:A5", ",x,,y,", "x,x,y,y,")>
    <InlineData(False, "Top to Bottom", "UseVal", "7", "A1:A5", "x,,3,,", "x,7,3,7,7")>
    <InlineData(True, "Left to Right", "UsePrev", "", "A1:E1", "x,,y,,", "x,x,y,y,y")>
    <InlineData(True, "Right to Left", "UsePrev", "", "A1:E1", ",x,,y,", "x,x,y,y,")>
    <InlineData(True, "Left to Right", "UseVal", "z", "A1:E1", ",x,,y,", "z,x,z,y,z")>
    <InlineData(True, "Left to Right", "UsePrevC", "0", "A1:D1", "1,=A1*2,,", "1,2,4,8")>
    Public Sub FillTheBlanksFillsInTheChosenWay(ByVal byColumn As Boolean, ByVal direction As String, ByVal mode As String, ByVal value As String, ByVal range As String, ByVal before As String, ByVal after As String)
        Dim app As Excel._Application = NewWorkbook("Sheet1!" & range, Sub(wb) Fill(wb, range, before))
        Dim fields As New List(Of String)
        FillDialogWith(byColumn, direction, mode, value, True, fields)
        Click(Start("Excel", app), "eFillinBut")
        ' The dialog must open with the selection's own range in its start and end boxes, e.g.
        ' "A1:A5".
        Assert.Equal({range}, fields)
        Assert.Equal(after, Column(app, range))
    End Sub

    <Fact>
    Public Sub FillTheBlanksCopyingFormulasKeepsAFormulaTheFileHoldsNoValueForAndFillsFromIt()
        ' Some tools other than Excel write a formula with an empty value.
        Dim app As Excel._Application = NewWorkbook("Sheet1!A1:A4", Sub(wb) Fill(wb, "A1:A4", "1,=A1*2,,"),
                                                    Sub(file)
                                                        ' Edits the saved file directly, setting the stored
                                                        ' value of every formula cell to empty, so A2 holds
                                                        ' =A1*2 with no value.
                                                        Using doc As Packaging.SpreadsheetDocument = Packaging.SpreadsheetDocument.Open(file, True)
                                                            For Each cell As Spreadsheet.Cell In doc.WorkbookPart.WorksheetParts.SelectMany(Function(p) p.Worksheet.Descendants(Of Spreadsheet.Cell)()).Where(Function(c) c.CellFormula IsNot Nothing)
                                                                cell.CellValue = New Spreadsheet.CellValue("")
                                                            Next
                                                        End Using
                                                    End Sub)
        FillDialogWith(False, "Top to Bottom", "UsePrevC", "", True)
        Click(Start("Excel", app), "eFillinBut")
        ' Even with A2's stored value empty, the fill computes 2, 4 and 8, so the blanks are
        ' filled from the formula and not from a stored value.
        Assert.Equal("1,2,4,8", Column(app, "A1:A4"))
        ' A1 holds a constant, so its formula text is empty; A3 and A4 receive A2's formula
        ' shifted down one row at a time.
        Assert.Equal({"", "A1*2", "A2*2", "A3*2"}, Sheet(app, "Sheet1").Range("A1:A4").Cells().Select(Function(c) c.FormulaA1))
    End Sub

    <Fact>
    Public Sub FillTheBlanksCancelledFillsNothingAndEachRunFillsAgain()
        Dim app As Excel._Application = NewWorkbook("Sheet1!A1:A3", Sub(wb) Fill(wb, "A1:A3", "x,,"))
        Dim addin As AddinModule = Start("Excel", app)
        ' Cancel must leave "x,," untouched.
        FillDialogWith(False, "Top to Bottom", "UsePrev", "", False)
        Click(addin, "eFillinBut")
        Assert.Equal("x,,", Column(app, "A1:A3"))
        FillDialogWith(False, "Top to Bottom", "UsePrev", "", True)
        Click(addin, "eFillinBut")
        Assert.Equal("x,x,x", Column(app, "A1:A3"))
        ' Blanks A2 again after a fill; the third click must open the dialog and fill afresh
        ' rather than reuse the earlier result.
        Sheet(app, "Sheet1").Cell("A2").Clear()
        FillDialogWith(False, "Top to Bottom", "UsePrev", "", True)
        Click(addin, "eFillinBut")
        Assert.Equal("x,x,x", Column(app, "A1:A3"))
    End Sub

    ''' <summary>
    ''' Row 1 holds the headers; rows 2 to 6 hold Qty 3, 8, 9, #N/A, 7 with Paris, Nantes, Lyon,
    ''' Milan, Rome. Row 2 starts hidden so a test can see whether it is shown again.
    ''' </summary>
    Private Shared Function RowFilterData(ByVal selection As String) As Excel._Application
        ' A5 holds an error value, which meets no condition.
        Return NewWorkbook(selection, Sub(wb)
                                          Fill(wb, "A1:A6", "Qty,3,8,9,=NA(),7")
                                          Fill(wb, "B1:B6", "City,Paris,Nantes,Lyon,Milan,Rome")
                                          wb.Worksheet("Sheet1").Row(2).Hide()
                                      End Sub)
    End Function

    Private Shared Function HiddenRows(ByVal app As Excel._Application) As Integer()
        Return Sheet(app, "Sheet1").Rows().Where(Function(r) r.IsHidden).Select(Function(r) r.RowNumber()).ToArray()
    End Function

    Private Shared Sub SetCondition(ByVal grid As DataGridView, ByVal index As Integer, ByVal eq As String, ByVal value As String, ByVal andNext As String)
        grid.Rows(index).Cells("Eq").Value = eq
        grid.Rows(index).Cells("Val").Value = value
        grid.Rows(index).Cells("AndNext").Value = andNext
    End Sub

    <Fact>
    Public Sub RowFilterPlusHidesTheRowsWhoseConditionsHoldAndShowsTheOthers()
        Dim app As Excel._Application = RowFilterData("Sheet1!A2:B6")
        Dim fields As New List(Of String)
        WhenShown(Of HideRowsDialog)(Sub(f)
                                         Dim grid As DataGridView = Find(Of DataGridView)(f, "EvalData")
                                         ' Trim drops padding around the row numbers; the record
                                         ' reads start row, end row and the columns the first two
                                         ' conditions were given, expected as "2-6 AB".
                                         fields.Add(Trim(Find(Of TextBox)(f, "StartRow").Text) & "-" & Trim(Find(Of TextBox)(f, "EndRow").Text) & " " & CStr(grid.Rows(0).Cells("myColumn").Value) & CStr(grid.Rows(1).Cells("myColumn").Value))
                                         ' Qty > 5 AND City contains "an": only row 3 (8, Nantes)
                                         ' meets both. Row 2 (3, Paris) fails, so it must end up
                                         ' shown even though it started hidden.
                                         SetCondition(grid, 0, ">", "5", "AND")
                                         SetCondition(grid, 1, "CONTAINS", "an", "AND")
                                         Find(Of Button)(f, "OK_Button").PerformClick()
                                     End Sub)
        Click(Start("Excel", app), "eRowFilterPlusBut")
        Assert.Equal({"2-6 AB"}, fields)
        Assert.Equal({3}, HiddenRows(app))
    End Sub

    <Fact>
    Public Sub RowFilterPlusShowsTheErrorThatStopsIt()
        Dim app As Excel._Application = RowFilterData("Sheet1!A2:B6")
        WhenShown(Of HideRowsDialog)(Sub(f)
                                         Find(Of TextBox)(f, "StartRow").Text = "x"
                                         Find(Of Button)(f, "OK_Button").PerformClick()
                                     End Sub)
        Dim messages As New List(Of String)
        ' Each message box's text is collected into messages, so the test sees what the user would
        ' read.
        CloseMessageBox(messages)
        Click(Start("Excel", app), "eRowFilterPlusBut")
        ' Exactly one message must appear, and it must quote the bad start row; row 2 stays
        ' hidden, so nothing was changed.
        Assert.Contains("""x""", messages.Single())
        Assert.Equal({2}, HiddenRows(app))
    End Sub

    <Fact>
    Public Sub ExcelColumnLettersAndFormulaValues()
        Dim app As Excel._Application = RowFilterData("Sheet1!A2:A2")
        Dim fill As New FillDialog(app)
        Dim rows As New HideRowsDialog(app)
        ' Both dialogs must turn 1 into A, 26 into Z, 27 into AA, 52 into AZ and 702 into ZZ,
        ' covering the step from one letter to two at each end.
        For Each pair In {Tuple.Create(1, "A"), Tuple.Create(26, "Z"), Tuple.Create(27, "AA"), Tuple.Create(52, "AZ"), Tuple.Create(702, "ZZ")}
            Assert.Equal(pair.Item2, fill.GetExcelColumn(pair.Item1))
            Assert.Equal(pair.Item2, rows.GetExcelColumn(pair.Item1))
        Next
        ' Text is wrapped in quotes for use in a formula, while a number passes through bare.
        Assert.Equal("""abc""", rows.getMyVal("abc"))
        Assert.Equal("12", rows.getMyVal("12"))
    End Sub

    ''' <summary>
    ''' Row 3 holds 8 and Nantes. Comparisons refer to the cell ($A3), while CONTAINS and EXACT
    ''' embed the cell's text as a literal. SEARCH ignores case, so "ant" is found in "Nantes";
    ''' EXACT does not, so "nantes" differs from "Nantes" and NOT(EXACT) gives True.
    ''' </summary>
    <Theory>
    <InlineData(0, ">", "5", "($A3> 5)", True)>
    <InlineData(1, "=", "abc", "($B3= ""abc"")", False)>
    <InlineData(1, "CONTAINS", "ant", "NOT(ISERR(SEARCH(""ant"", ""Nantes"")))", True)>
    <InlineData(1, "NOT CONTAINS", "ant", "ISERR(SEARCH(""ant"", ""Nantes""))", False)>
    <InlineData(1, "EXACT", "Nantes", "EXACT(""Nantes"", ""Nantes"")", True)>
    <InlineData(1, "NOT EXACT", "nantes", "NOT(EXACT(""nantes"", ""Nantes""))", True)>
    Public Sub BuildEqMakesAFormulaExcelEvaluates(ByVal column As Integer, ByVal eq As String, ByVal value As String, ByVal formula As String, ByVal result As Boolean)
        Dim app As Excel._Application = RowFilterData("Sheet1!A3:B3")
        Dim dialog As New HideRowsDialog(app)
        ' Fills the grid from the selection before any condition is set; SetCondition relies on
        ' rows for both columns being present.
        dialog.updateHideRowsDialog(app)
        Dim grid As DataGridView = Find(Of DataGridView)(dialog, "EvalData")
        SetCondition(grid, column, eq, value, "AND")
        Assert.Equal(formula, dialog.buildEq(grid.Rows(column), 3))
        ' Evaluating the built formula on the sheet confirms Excel accepts it and gives the
        ' expected truth value.
        Assert.Equal(result, CBool(app.ActiveSheet.Evaluate(formula)))
    End Sub

    ''' <summary>
    ''' Rows 2 to 6: Qty &gt; 5 gives F,T,T,F,T; City contains "a" gives T,F,T,T,F; Qty &lt; 8 gives
    ''' T,F,F,T,T. For OR then AND, (c1 OR c2) AND c3 hides rows 2, 5 and 6, whereas c1 OR (c2 AND
    ''' c3) would also hide row 3. For XOR then OR, row 4 gives (T XOR T) OR F = F, leaving 2, 3, 5,
    ''' 6.
    ''' </summary>
    <Theory>
    <InlineData("AND", "AND", "")>
    <InlineData("OR", "AND", "2,5,6")>
    <InlineData("XOR", "OR", "2,3,5,6")>
    Public Sub RowFilterConditionsFoldLeftToRight(ByVal first As String, ByVal second As String, ByVal hidden As String)
        ' Qty > 5, then City CONTAINS "a", then Qty < 8, joined by first and second.
        Dim app As Excel._Application = NewWorkbook("Sheet1!A2:C6", Sub(wb)
                                                                    Fill(wb, "A2:A6", "3,8,9,2,7")
                                                                    Fill(wb, "B2:B6", "Paris,Lyon,Madrid,Milan,Bonn")
                                                                End Sub)
        Dim dialog As New HideRowsDialog(app)
        dialog.updateHideRowsDialog(app)
        Dim grid As DataGridView = Find(Of DataGridView)(dialog, "EvalData")
        SetCondition(grid, 0, ">", "5", first)
        SetCondition(grid, 1, "CONTAINS", "a", second)
        ' Points the third condition at column A so that it tests Qty a second time.
        grid.Rows(2).Cells("myColumn").Value = "A"
        SetCondition(grid, 2, "<", "8", "AND")
        ' BackgroundWorker.ReportProgress throws unless WorkerReportsProgress is True, so the
        ' worker handed to hideMyRows allows progress reports.
        Dim worker As New BackgroundWorker With {.WorkerReportsProgress = True}
        ' hideMyRows is run directly, without the dialog's OK button, and must report success by
        ' returning True.
        Assert.True(dialog.hideMyRows(worker))
        Assert.Equal(hidden, String.Join(",", HiddenRows(app)))
    End Sub

    <Fact>
    Public Sub UnHideAllShowsEverySheetRowAndColumn()
        Dim app As Excel._Application = NewWorkbook("Sheet1!A1", Sub(wb)
                                                                 wb.Worksheet("Data").Row(3).Hide()
                                                                 wb.Worksheet("Data").Column(2).Hide()
                                                                 ' Hides a row and a column on Data and the whole
                                                                 ' Archive sheet, so all three kinds of unhiding are
                                                                 ' exercised.
                                                                 wb.Worksheet("Archive").Visibility = XLWorksheetVisibility.Hidden
                                                             End Sub)
        Dim messages As New List(Of String)
        CloseMessageBox(messages)
        Click(Start("Excel", app), "eUnHideAllBut")
        Assert.Contains("Unhide All Rows/Columns/Worksheets Complete.", messages.Single())
        For Each ws As Excel.Worksheet In app.ActiveWorkbook.Sheets
            Assert.Equal(Excel.XlSheetVisibility.xlSheetVisible, ws.Visible)
            ' Every sheet, hidden or not, must come out visible and have no hidden row or column.
            Assert.False(ws.Sheet.Rows().Any(Function(r) r.IsHidden) OrElse ws.Sheet.Columns().Any(Function(c) c.IsHidden))
        Next
    End Sub

    <Fact>
    Public Sub UnfreezeAllUnfreezesEveryVisibleSheetAndCountsThem()
        ' A hidden sheet cannot be activated, so it is passed over and keeps its panes.
        Dim app As Excel._Application = NewWorkbook("Sheet1!A1", Sub(wb)
                                                                 ' Sheet1 freezes one row and one column (sum 2),
                                                                 ' Data one row and Archive two rows. Data is hidden,
                                                                 ' so only two sheets are counted and Data keeps its
                                                                 ' sum of 1.
                                                                 wb.Worksheet("Sheet1").SheetView.Freeze(1, 1)
                                                                 wb.Worksheet("Data").SheetView.Freeze(1, 0)
                                                                 wb.Worksheet("Data").Visibility = XLWorksheetVisibility.Hidden
                                                                 wb.Worksheet("Archive").SheetView.Freeze(2, 0)
                                                             End Sub)
        Dim messages As New List(Of String)
        CloseMessageBox(messages)
        Click(Start("Excel", app), "eUnFreezeAllBut")
        Assert.Contains("Unfreeze ( 2) Worksheets Complete.", messages.Single())
        Assert.Equal({0, 1, 0}, app.ActiveWorkbook.Sheets.Select(Function(ws) ws.Sheet.SheetView.SplitRow + ws.Sheet.SheetView.SplitColumn))
        ' The sheets are handled in order, and Archive, the last visible sheet, is left active.
        Assert.Equal("Archive", app.ActiveWorkbook.ActiveSheet.Sheet.Name)
    End Sub

End Class
