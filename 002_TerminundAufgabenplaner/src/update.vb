Imports System.Windows.Forms
Imports System.Net

''' <summary>
''' Dialog that downloads the update file from DownloadPfad into the temp folder, then launches it
''' and ends the application.
''' </summary>
Public NotInheritable Class update

    Private Sub update_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Bound to abbrechenButton despite its name; it only closes the dialog with Cancel.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles abbrechenButton.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Runs only after a download finished without error or cancellation; it starts the file at the
    ''' same temp path the download wrote to, then exits the application. If starting fails, the
    ''' result reverts to Cancel and a message shows.
    ''' </summary>
    Private Sub _DownloadFileCompleted()
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Try
            Dim pathstart As String
            pathstart = System.IO.Path.GetTempPath() & UdateFile
            ' Cleared before Application.Exit, which follows once the process has started.
            formschliessen = False
            Dim NextProzess As New Process()
            NextProzess.StartInfo.FileName = pathstart
            NextProzess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            NextProzess.Start()
            Application.Exit()
        Catch ex As Exception
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            MessageBox.Show("Das Update konnte nicht gestartet werden: " & ex.Message)
        End Try
    End Sub

    Private Sub DownloadProgressCallback(sender As Object, e As DownloadProgressChangedEventArgs)
        Try
            ' With percentages from 0 to 100, a maximum of 101 keeps every value within the bar's
            ' range.
            ProgressBar1.Maximum = 101
            ProgressBar1.Value = (e.ProgressPercentage)
            ' No user token is passed to DownloadFileAsync, so UserState is Nothing and {0}
            ' renders empty.
            Labelvortschritt.Text = (String.Format("{0}    lade {1} von {2} bytes. {3} % komplett...", CStr(e.UserState), e.BytesReceived, e.TotalBytesToReceive, e.ProgressPercentage))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Disabling Start and hiding Cancel prevent a second download or closing mid-transfer; the
    ''' failure branch restores both.
    ''' </summary>
    Private Sub Buttonstart_Click(sender As Object, e As EventArgs) Handles Buttonstart.Click
        Buttonstart.Enabled = False
        ProgressBar1.Visible = True
        abbrechenButton.Visible = False
        Dim pathfile As String = System.IO.Path.GetTempPath()

        Try
            Dim Client As New WebClient()
            ' Only a clean completion launches the update; an error or cancellation re-enables the
            ' buttons and reports failure.
            AddHandler Client.DownloadFileCompleted, Sub(s As Object, ev As System.ComponentModel.AsyncCompletedEventArgs)
                                                         If ev.Error Is Nothing AndAlso Not ev.Cancelled Then
                                                             _DownloadFileCompleted()
                                                         Else
                                                             Buttonstart.Enabled = True
                                                             abbrechenButton.Visible = True
                                                             MessageBox.Show("Der Download ist fehlgeschlagen.")
                                                         End If
                                                     End Sub
            AddHandler Client.DownloadProgressChanged, AddressOf DownloadProgressCallback
            ' The download runs asynchronously, so the dialog stays responsive while the progress
            ' and completion handlers update it.
            Client.DownloadFileAsync(New Uri(DownloadPfad), pathfile & UdateFile)
        Catch ex As Exception

        End Try

    End Sub
End Class
