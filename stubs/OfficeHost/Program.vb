' Stand-in for the Office host programs: registers an add-in as regasm does, starts Excel, Word,
' PowerPoint or Outlook (the stand-ins) with the user's document, loads the add-ins registered for
' that application by ProgId, connects them, clicks the named control, runs the message loop while
' add-in windows are open, and prints the document's state.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports AddinExpress.MSO
Imports Microsoft.Win32

Public Module Program

    <STAThread()>
    Public Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: OfficeHost register|unregister <add-in.dll>" & vbLf &
                                    "       OfficeHost excel <control> <workbook.xlsx> <Sheet!A1:B2>" & vbLf &
                                    "       OfficeHost word <control> <text> | --row|--column <cell>..." & vbLf &
                                    "       OfficeHost powerpoint <control> [text]" & vbLf &
                                    "       OfficeHost outlook <control> <items file> [text selected in the first item]")
            Return 2
        End If
        Dim command As String = args(0).ToLowerInvariant()
        Dim registering As Boolean = command = "register" OrElse command = "unregister"
        Dim hostName As String = ADXAddinModule.HostNames.FirstOrDefault(Function(n) n.ToLowerInvariant() = command)
        If hostName Is Nothing AndAlso Not registering Then
            Console.Error.WriteLine("Unknown application: " & args(0))
            Return 2
        End If
        Dim paths As List(Of String) = If(registering, New List(Of String) From {args(1)}, RegisteredAddins(hostName).Values.ToList())
        If paths.Count = 0 Then
            Console.Error.WriteLine("No add-in is registered for " & hostName & ".")
            Return 1
        End If
        ' As COM loads an add-in from its own folder (and CreateObject finds a ProgId in the
        ' program's folder), the host runs in a domain based in the add-in's folder.
        Dim addinFolder As String = Path.GetDirectoryName(Path.GetFullPath(paths(0)))
        If addinFolder <> Path.GetFullPath(AppDomain.CurrentDomain.BaseDirectory).TrimEnd("/"c) Then
            Dim setup As New AppDomainSetup With {.ApplicationBase = addinFolder}
            Return AppDomain.CreateDomain(command, Nothing, setup).ExecuteAssembly(GetType(Program).Assembly.Location, args)
        End If
        ' Only the assembly's ComRegisterFunction or ComUnregisterFunction methods run here;
        ' regasm itself first writes or removes each COM-visible type's CLSID and ProgId entries
        ' and only then calls those methods.
        If command = "register" Then Return Register(args(1), GetType(ComRegisterFunctionAttribute), "Registered")
        If command = "unregister" Then Return Register(args(1), GetType(ComUnregisterFunctionAttribute), "Unregistered")
        Dim app As Object
        Try
            app = StartApplication(command, args.Skip(2).ToArray())
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is InvalidOperationException
            Console.Error.WriteLine("Cannot open the document: " & ex.Message)
            Return 2
        End Try
        Dim addins As List(Of ADXAddinModule) = LoadAddins(hostName, app)
        Dim control As Object = FindControl(addins, args(1))
        If control Is Nothing Then
            Console.Error.WriteLine("No loaded add-in has a control named " & args(1) & ".")
            Return 2
        End If
        control.PerformClick()
        WaitForWindows()
        Console.Write(DescribeDocument(app))
        Return 0
    End Function

    ''' <summary>Calls the assembly's COM (un)registration functions for each of its types, as regasm does.</summary>
    Private Function Register(ByVal path As String, ByVal attribute As Type, ByVal verb As String) As Integer
        Dim asm As Assembly = Assembly.LoadFrom(IO.Path.GetFullPath(path))
        For Each t As Type In asm.GetExportedTypes()
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
                If m.IsDefined(attribute, False) Then
                    m.Invoke(Nothing, New Object() {t})
                    Console.WriteLine(verb & " " & ADXAddinModule.ProgIdOf(t))
                End If
            Next
        Next
        Return 0
    End Function

    Private Function StartApplication(ByVal name As String, ByVal documentArgs() As String) As Object
        Select Case name
            Case "excel"
                Return New Excel._Application(IO.Path.GetFullPath(documentArgs(0)), documentArgs(1))
            Case "word"
                If documentArgs.Length > 0 AndAlso documentArgs(0) = "--row" Then
                    Return New Word._Application(New Word.Selection(Word.WdSelectionType.wdSelectionRow, documentArgs.Skip(1).ToArray()))
                ElseIf documentArgs.Length > 0 AndAlso documentArgs(0) = "--column" Then
                    Return New Word._Application(New Word.Selection(Word.WdSelectionType.wdSelectionColumn, documentArgs.Skip(1).ToArray()))
                End If
                Return New Word._Application(New Word.Selection(Word.WdSelectionType.wdSelectionNormal, String.Join(" ", documentArgs)))
            Case "powerpoint"
                Return New PowerPoint._Application(If(documentArgs.Length = 0, Nothing, String.Join(" ", documentArgs)))
            Case "outlook"
                Dim items() As Object = File.ReadAllLines(documentArgs(0)).Where(Function(l) l.Trim() <> "").Select(AddressOf ParseItem).ToArray()
                Dim outlookApp As New Outlook._Application(items)
                If documentArgs.Length > 1 Then
                    Dim insp As Outlook.Inspector = outlookApp.Inspectors.Add(items(0))
                    insp.SelectedText = documentArgs(1)
                    insp.Display()
                End If
                Return outlookApp
        End Select
        Return Nothing
    End Function

    ''' <summary>One item a line: its message class, then Field=value pairs, all separated by '|'.</summary>
    Public Function ParseItem(ByVal line As String) As Object
        Dim parts() As String = line.Split("|"c)
        Dim kinds() As Type = {GetType(Outlook.AppointmentItem), GetType(Outlook.ContactItem), GetType(Outlook.MailItem),
                               GetType(Outlook.NoteItem), GetType(Outlook.JournalItem), GetType(Outlook.TaskItem), GetType(Outlook.PostItem)}
        Dim item As Outlook.OutlookItem = kinds.Select(Function(k) CType(Activator.CreateInstance(k), Outlook.OutlookItem)).First(Function(i) i.MessageClass = parts(0).Trim())
        For Each field As String In parts.Skip(1)
            Dim eq As Integer = field.IndexOf("="c)
            CallByName(item, field.Substring(0, eq).Trim(), CallType.Let, field.Substring(eq + 1))
        Next
        Return item
    End Function

    ''' <summary>The add-ins that Office loads for the application: ProgId and assembly path.</summary>
    Public Function RegisteredAddins(ByVal hostName As String) As Dictionary(Of String, String)
        Dim found As New Dictionary(Of String, String)
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(ADXAddinModule.AddinsKey(hostName))
            If key Is Nothing Then Return found
            For Each progId As String In key.GetSubKeyNames()
                Using addinKey As RegistryKey = key.OpenSubKey(progId)
                    ' Any LoadBehavior with bit 1 set counts as loaded here, so values 1 and 9
                    ' load just as 3 does; Office itself loads an add-in at startup only when bit
                    ' 2 is set.
                    If (CInt(addinKey.GetValue("LoadBehavior", 0)) And 1) = 1 Then found(progId) = CStr(addinKey.GetValue("Path"))
                End Using
            Next
        End Using
        Return found
    End Function

    ''' <summary>Loads each registered add-in (its assembly, then the module by ProgId) and connects it.</summary>
    Public Function LoadAddins(ByVal hostName As String, ByVal app As Object) As List(Of ADXAddinModule)
        Dim addins As New List(Of ADXAddinModule)
        For Each registered As KeyValuePair(Of String, String) In RegisteredAddins(hostName)
            Assembly.LoadFrom(registered.Value)
            Dim addin As ADXAddinModule = CType(CreateObject(registered.Key), ADXAddinModule)
            addin.OnConnection(app)
            addins.Add(addin)
        Next
        Return addins
    End Function

    ''' <summary>The control the module holds under that field name (e.g. eFillinBut).</summary>
    Public Function FindControl(ByVal addins As IEnumerable(Of ADXAddinModule), ByVal name As String) As Object
        For Each addin As ADXAddinModule In addins
            Dim prop As PropertyInfo = addin.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            Dim control As Object = If(prop Is Nothing, Nothing, prop.GetValue(addin))
            If TypeOf control Is ADXRibbonButton OrElse TypeOf control Is ADXCommandBarButton Then Return control
        Next
        Return Nothing
    End Function

    ''' <summary>Runs the message loop while any window is shown.</summary>
    Public Sub WaitForWindows()
        Do While Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Visible)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Function DescribeDocument(ByVal app As Object) As String
        Dim text As New Text.StringBuilder()
        If TypeOf app Is Excel._Application Then
            For Each ws As Excel.Worksheet In CType(app, Excel._Application).ActiveWorkbook.Sheets
                Dim sheet As ClosedXML.Excel.IXLWorksheet = ws.Sheet
                text.AppendLine(String.Format("Sheet {0}: {1}, frozen rows {2}, frozen columns {3}", sheet.Name, sheet.Visibility, sheet.SheetView.SplitRow, sheet.SheetView.SplitColumn))
                text.AppendLine("  hidden rows: " & String.Join(" ", sheet.Rows().Where(Function(r) r.IsHidden).Select(Function(r) r.RowNumber())))
                text.AppendLine("  hidden columns: " & String.Join(" ", sheet.Columns().Where(Function(c) c.IsHidden).Select(Function(c) c.ColumnLetter())))
                For Each cell As ClosedXML.Excel.IXLCell In sheet.CellsUsed()
                    text.AppendLine("  " & cell.Address.ToStringRelative() & " = " & cell.GetFormattedString() & If(cell.HasFormula, "  (=" & cell.FormulaA1 & ")", ""))
                Next
            Next
        ElseIf TypeOf app Is Word._Application Then
            text.AppendLine("Selection: " & CType(app, Word._Application).Selection.Text)
        ElseIf TypeOf app Is Outlook._Application Then
            Dim insp As Outlook.Inspector = CType(app, Outlook._Application).ActiveInspector
            text.AppendLine("Open item: " & If(insp Is Nothing, "none", CType(insp.CurrentItem, Outlook.OutlookItem).MessageClass))
        End If
        Return text.ToString()
    End Function

End Module
