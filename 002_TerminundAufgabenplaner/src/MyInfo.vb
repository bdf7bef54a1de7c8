''' <summary>
''' On load, shows a copy of the logo file under appData (so the disposed original file isn't kept
''' locked) when Lizenz is true, the built-in logo if that file is missing, otherwise a demo image,
''' then writes the version into Label1.
''' </summary>
Public Class MyInfo
    Public logo As Image = My.Resources.logo_ohne
    Private Sub MyInfo_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Lizenz = True Then
            Dim lg As String = appData + MDIForm.MeldStart.logoname
            If System.IO.File.Exists(lg) Then
                Using tmp As Image = Image.FromFile(lg)
                    logo = New Bitmap(tmp)
                End Using
            Else
                logo = My.Resources.logo_ohne
            End If
        Else
            logo = My.Resources.demo11
        End If
        PictureBoxLogo.Image = logo

        Label1.Text = String.Format("Lizenzierte Version {0} für: ", MDIForm.MeldStart.aktuelleVersion & "." & MDIForm.MeldStart.aktuelleVersionsNr)

    End Sub


End Class
