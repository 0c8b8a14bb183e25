''' <summary>
''' Progress dialog driven from a worker thread. Closing is refused until bCanceled is set, so the
''' worker must call SetbCanceled(True) before CloseForm.
''' </summary>
Friend Class frmProcess
    Private bErrorOccured As Boolean = False

    Private bCanceled As Boolean = False

    Delegate Sub ShowMessageDelegate(ByVal message As String, ByVal bError As Boolean)
    Delegate Sub closeFormDelegate()

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ''' <summary>
    ''' Marshals to the UI thread through BeginInvoke, so the worker can call it once the form's
    ''' handle exists.
    ''' </summary>
    Public Sub ShowMessage(ByVal message As String)
        ' Neu hinzugefügt
        Dim dlg As New ShowMessageDelegate(AddressOf ShowMessageFunction)
        Me.BeginInvoke(dlg, New Object() {message, False})
    End Sub
    Public Sub ShowError(ByVal message As String)
        ' Neu hinzugefügt
        Dim dlg As New ShowMessageDelegate(AddressOf Me.ShowMessageFunction)
        Me.BeginInvoke(dlg, New Object() {message, True})
    End Sub

    Public Sub CloseForm()
        Dim dlg As New closeFormDelegate(AddressOf formCloseFunction)
        Me.BeginInvoke(dlg)

    End Sub

    Private Sub ShowMessageFunction(ByVal message As String, ByVal bError As Boolean)
        ' Dies wird im UI-Thread ausgeführt.
        If bErrorOccured = False Then
            lbStatus.Text = message
            ' Maximum is 8, so a ninth status message before any error pushes Value out of range
            ' and throws.
            pbStatus.Value += 1
        End If
        If bError Then
            ' In case of error, disable cancel befor ok click
            bErrorOccured = True
            btnCancel.Text = "Ok"
            Me.PictureBox1.Image = My.Resources._error
        End If

    End Sub
    Private Sub formCloseFunction()
        ' Dies wird im UI-Thread ausgeführt.
        Me.Close()
    End Sub

    Public Function Canceled() As Boolean
        Canceled = bCanceled
    End Function

    ''' <summary>
    ''' Without an error this only raises the flag. The worker has to poll Canceled and close the
    ''' form.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.bCanceled = True
        If Me.bErrorOccured Then
            ' If error occured, Ok button was pressed and process is still running
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A user close acts like the cancel button: it sets bCanceled, and the form closes only once
    ''' an error is shown.
    ''' </summary>
    Private Sub frmProcess_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not Me.bCanceled Then
            e.Cancel = True
            btnCancel_Click(sender, e)
        End If
    End Sub

    Public Sub SetbCanceled(ByVal bCanceled As Boolean)
        Me.bCanceled = bCanceled
    End Sub
End Class
