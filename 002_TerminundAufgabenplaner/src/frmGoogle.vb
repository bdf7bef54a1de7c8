' Lets the user switch Google calendar sync on or off, connect to Google, and keep that choice
' between runs. Ticking the checkbox shows or hides the Google controls and sets the shared
' GoogleJaNein flag. Unticking it also clears status bar panel 4, resets mitGoogleverbunden and
' saves. The settings are written to MyPfade.res under appData and read back when the form loads.
Imports System.Resources
Imports System.IO
Public Class frmGoogle
    Private Sub CheckGooglesyn_CheckedChanged(sender As Object, e As EventArgs) Handles CheckGooglesyn.CheckedChanged
        If CheckGooglesyn.Checked Then
            TextBoxGoogleBenutzer.Visible = True
            LabelGoogle.Visible = True
            LabelInfo.Visible = True
            ButtonGoogleVerbinden.Visible = True
            LabelInfo1.Visible = True
            GoogleJaNein = True
        Else
            TextBoxGoogleBenutzer.Visible = False
            LabelGoogle.Visible = False
            LabelInfo.Visible = False
            ButtonGoogleVerbinden.Visible = False
            LabelInfo1.Visible = False
            GoogleJaNein = False
            MDIForm.StatusBar1.Panels(4).Text = ""
            MDIForm.StatusBar1.Panels(4).Icon = Nothing
            mitGoogleverbunden = False
            ' Saving here stores the unchecked state, so the next load starts with sync off.
            Google_Speichern()
        End If
    End Sub

    Private Sub ButtonGoogleVerbinden_Click(sender As Object, e As EventArgs) Handles ButtonGoogleVerbinden.Click
        ' The service is handed to the sync component only after connecting. Saving afterwards
        ' refreshes PictureBoxGut from mitGoogleverbunden.
        MDIForm.Google_Verbindung()
        MDIForm.DxGoogleCalendarSync1.CalendarService = MDIForm.service
        Google_Speichern()
    End Sub

    Private Sub Google_Speichern()
        If Not Directory.Exists(appData) Then Directory.CreateDirectory(appData)
        ' The writer replaces the whole file, so DatenbankPfad must be written again on each save
        ' or it would be lost.
        Dim rw As New Resources.ResourceWriter(appData & "MyPfade.res")
        rw.AddResource("DatenbankPfad", DatenbankPfad)
        rw.AddResource("GoogleJaNein", CheckGooglesyn.Checked)
        rw.AddResource("GoogleBenutzer", TextBoxGoogleBenutzer.Text)
        rw.Close()
        Buttonschliessen.Text = "Schliessen!"
        PictureBoxGut.Visible = mitGoogleverbunden
    End Sub
    Private Sub frmGoogle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A start with the database as argument has written no MyPfade.res yet.
        If Not File.Exists(appData & "MyPfade.res") Then Return
        Dim rr As New ResourceReader(appData & "MyPfade.res")
        Dim dict As System.Collections.IDictionaryEnumerator = rr.GetEnumerator
        While dict.MoveNext
            ' Other keys, such as DatenbankPfad, are skipped.
            Select Case dict.Key
                Case "GoogleJaNein"
                    ' Changing Checked here raises CheckedChanged, so the Google controls'
                    ' visibility follows the stored flag.
                    CheckGooglesyn.Checked = CBool(dict.Value.ToString)
                Case "GoogleBenutzer"
                    TextBoxGoogleBenutzer.Text = dict.Value.ToString
            End Select
        End While
        rr.Close()
        PictureBoxGut.Visible = mitGoogleverbunden
    End Sub

    Private Sub Buttonschliessen_Click(sender As Object, e As EventArgs) Handles Buttonschliessen.Click
        Close()
    End Sub
End Class
