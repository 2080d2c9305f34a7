''' <summary>
''' Runs a caller-supplied function on a BackgroundWorker while the form shows a progress bar, and
''' closes itself when the work ends, fails or is cancelled. The caller passes the function to
''' addProcess, which starts the worker. The function receives the worker, so it can report progress
''' and read CancellationPending.
''' </summary>
Public Class BusyBox
    Delegate Function BusyProcess(ByVal worker As System.ComponentModel.BackgroundWorker) As Boolean
    Dim myProcess As BusyProcess
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub backgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backgroundWorker1.DoWork
        e.Result = myProcess(backgroundWorker1)

    End Sub
    Public Sub addProcess(ByVal a_process As BusyProcess)
        myProcess = a_process
        ' The delegate is stored in myProcess before the start because DoWork calls it from there;
        ' the argument passed here is never read. Calling again while the worker runs throws.
        backgroundWorker1.RunWorkerAsync(a_process)
    End Sub


    Private Sub Cancel_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel the asynchronous operation.
        backgroundWorker1.CancelAsync()
        ' CancelAsync only sets CancellationPending, so the form closes at once while the delegate
        ' runs until it checks that flag.
        Me.Close()
    End Sub

    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles backgroundWorker1.ProgressChanged
        myProgress.Value = e.ProgressPercentage
    End Sub

    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backgroundWorker1.RunWorkerCompleted
        ' An error the process threw ends up here; it is shown, not taken for a finished run.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.OkOnly)
        Me.Close()
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        backgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        backgroundWorker1.WorkerSupportsCancellation = True
        backgroundWorker1.WorkerReportsProgress = True


    End Sub
End Class
