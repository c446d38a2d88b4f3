Option Explicit

Imports System
Imports System.Windows.Forms
Imports System.ComponentModel

''' <summary>
''' Runs the DoWork handler when loaded and closes when it ends; OK means Result is set, Abort means
''' Error is set.
''' </summary>
Public Class ProgressDialog
    ''' <summary>
    ''' Creates the dialog and attaches the work handler to the backgroundWorker.
    ''' </summary>
    Public Sub New(ByVal caption As String, ByVal doWork As System.ComponentModel.DoWorkEventHandler, ByVal argument As Object)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.workerArgument = argument

        Me.Text = caption
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ControlBox = False
        Me.CancelButton = Button1

        Me.Label1.Text = ""
        Me.ProgressBar1.Minimum = 0
        ' ReportProgress values are steps on a 0 to 6 scale, not percentages; reporting 3 fills
        ' half the bar.
        Me.ProgressBar1.Maximum = 6
        Me.ProgressBar1.Value = 0

        Me.Button1.Text = "キャンセル"   'キャンセルボタン名変更
        Me.Button1.Enabled = True

        ' Both flags are required, since ReportProgress and CancelAsync throw
        ' InvalidOperationException when their flag is False.
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True


        ' These override the settings above, so the dialog offers no way to cancel; a caller can
        ' still call CancelAsync through the BackgroundWorker property.
        Me.Button1.Visible = False   'キャンセルボタン
        Me.Button1.Enabled = False   'キャンセルボタン

        ' Attach the backgroundWorker to the dialog.
        AddHandler Me.Load, AddressOf ProgressDialog_load

        AddHandler Me.Button1.Click, AddressOf cancelAsyncButton_Click
        ' The handler runs on the worker thread, so it must not touch controls; its output goes in
        ' e.Result.
        AddHandler Me.BackgroundWorker1.DoWork, doWork
        AddHandler Me.BackgroundWorker1.ProgressChanged, AddressOf backgroundWorker1_ProgressChanged
        AddHandler Me.BackgroundWorker1.RunWorkerCompleted, AddressOf backgroundWorker1_RunWorkerCompleted
    End Sub
    Public Sub New(ByVal formTitle As String, ByVal doWorkHandler As DoWorkEventHandler)
        Me.New(formTitle, doWorkHandler, Nothing)
    End Sub

    ''' <summary>
    ''' This is the argument that gets passed the backgroundWorker thread.
    ''' </summary>
    Private workerArgument As Object = Nothing
    ''' <summary>
    ''' After the DoWork event handler completes this value is set to the object returned 
    ''' by the handler in the result parameter.
    ''' </summary>
    Private _result As Object = Nothing
    Public ReadOnly Property Result() As Object
        Get
            Return _result
        End Get
    End Property
    ''' <summary>
    ''' If the DoWork event handler throws an error then it will be caught and set to this variable.
    ''' </summary>
    Private _error As Exception = Nothing
    Public ReadOnly Property [Error]() As Exception
        Get
            Return _error
        End Get
    End Property
    ''' <summary>
    ''' Optionally expose the the backgroundWorker object to the caller.
    ''' </summary>
    Public ReadOnly Property BackgroundWorker() As BackgroundWorker
        Get
            Return Me.BackgroundWorker1
        End Get
    End Property
    ''' <summary>
    ''' Start the backgroundWorker thread when the dialog is shown.
    ''' </summary>
    Private Sub ProgressDialog_shown(ByVal sender As Object, ByVal e As EventArgs)
        Me.BackgroundWorker1.RunWorkerAsync(Me.workerArgument)
    End Sub

    ''' <summary>
    ''' Start the backgroundWorker thread when the dialog is loaded.
    ''' </summary>
    Private Sub ProgressDialog_load(ByVal sender As Object, ByVal e As EventArgs)
        ' Started from the UI thread, so progress and completion events are raised on the UI
        ' thread.
        Me.BackgroundWorker1.RunWorkerAsync(Me.workerArgument)
    End Sub

    ''' <summary>
    ''' This event handler cancels the work.
    ''' </summary>
    Private Sub cancelAsyncButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Cancel the asynchronous operation.
        Me.Button1.Enabled = False
        Me.BackgroundWorker1.CancelAsync()
    End Sub

    ''' <summary>
    ''' This event handler updates the progress.
    ''' </summary>
    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As ProgressChangedEventArgs)

        ' Keep the progress bar value within its range.
        If e.ProgressPercentage < Me.ProgressBar1.Minimum Then
            Me.ProgressBar1.Value = Me.ProgressBar1.Minimum
        Else
            ' ProgressBar.Value throws outside Minimum to Maximum, so out-of-range reports are
            ' clamped; ReportProgress(100) shows a full bar.
            If Me.ProgressBar1.Maximum < e.ProgressPercentage Then
                Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
            Else
                Me.ProgressBar1.Value = e.ProgressPercentage
            End If
        End If

        ' UserState must be a String or Nothing; any other type throws InvalidCastException here.
        Me.Label1.Text = DirectCast(e.UserState, String)
    End Sub

    ''' <summary>
    ''' Stores the outcome of the work, sets the dialog result and closes the dialog.
    ''' </summary>
    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As RunWorkerCompletedEventArgs)
        ' Show a dialog if the background worker throws an error.
        If (e.Error IsNot Nothing) Then
            MessageBox.Show(Me, "エラーが発生しました。" + vbCrLf + vbCrLf + e.Error.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            _error = e.Error
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        Else
            If (e.Cancelled) Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Else
                ' e.Result is read only here because reading it after an error or cancellation
                ' throws.
                _result = e.Result
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If

        Me.Close()
    End Sub

    Private Sub ProgressDialog_Load_1(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
