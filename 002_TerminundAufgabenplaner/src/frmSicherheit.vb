''' <summary>
''' Edits the login settings (user name, password hash and whether login is required), stored as a
''' serialized EinstellungenInfo in the login column of EinstellungenRow. On load it deserializes
''' them into the shared _Benutzer and _Passwort fields and picks which controls to show from
''' _ichbinAngemeldet. Both buttons serialize a fresh EinstellungenInfo into the row, end the
''' binding edit and write the Einstellungen table through the adapter before closing.
''' </summary>
Public Class frmSicherheit
    Private Sub ButtonPasswort_Click(sender As Object, e As EventArgs) Handles ButtonPasswort.Click
        ' Only matching entries are hashed and stored; otherwise both boxes are cleared and
        ' nothing is written.
        If Pass1.Text = Pass2.Text Then
            _Passwort = PasswortHash(Pass1.Text)
            _Benutzer = TextBoxBenutzer.Text
            Dim einstellung As New EinstellungenInfo
            einstellung.Passwort = _Passwort
            einstellung.Benutzer = _Benutzer
            einstellung.Anmeldung = CheckBoxAnmeldung.Checked

            EinstellungenRow.login = ObjectToByteArray(einstellung)

            MessageBox.Show(My.Resources.Pass1, My.Resources.Pass2)
            ' EndEdit commits the row change to the data set so that Update has it to write.
            MDIForm.EinstellungenBindingSource.EndEdit()
            MDIForm.EinstellungenTableAdapter.Update(MDIForm.TerminplanerDataSet.Einstellungen)
            Me.Close()
        Else
            MessageBox.Show(My.Resources.Pass3, My.Resources.Pass4, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Pass1.Text = ""
            Pass2.Text = ""
        End If
    End Sub

    Private Sub frmSicherheit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If MDIForm.FieldValue(EinstellungenRow, "login") Then
            Dim einstellungen As EinstellungenInfo = ByteArrayToObject(EinstellungenRow.login)

            _Benutzer = einstellungen.Benutzer
            _Passwort = einstellungen.Passwort
            CheckBoxAnmeldung.Checked = einstellungen.Anmeldung

            TextBoxBenutzer.Text = einstellungen.Benutzer
            ' A stored hash longer than one character counts as a set password; if one is set
            ' while not logged in, the settings group is hidden behind a hint label.
            If _ichbinAngemeldet And _Passwort.Length > 1 Then
                TextBoxBenutzer.Text = _Benutzer
            ElseIf _ichbinAngemeldet = False And _Passwort.Length > 1 Then

                GroupAnmeldung.Visible = False
                LabelerstAnmelden.Visible = True

            ElseIf _ichbinAngemeldet = False And _Passwort = Nothing Then
                GroupAnmeldung.Visible = True
            End If
            If _ichbinAngemeldet Then ButtonSchliessen.Visible = True
        End If


    End Sub

    Private Sub ButtonSchliessen_Click(sender As Object, e As EventArgs) Handles ButtonSchliessen.Click
        Dim einstellung As New EinstellungenInfo
        ' Keeps the stored user and hash, so only the login checkbox changes, mirrored into
        ' Anmeldung.
        einstellung.Passwort = _Passwort
        einstellung.Benutzer = _Benutzer
        einstellung.Anmeldung = CheckBoxAnmeldung.Checked

        EinstellungenRow.login = ObjectToByteArray(einstellung)


        MDIForm.EinstellungenBindingSource.EndEdit()
        MDIForm.EinstellungenTableAdapter.Update(MDIForm.TerminplanerDataSet.Einstellungen)
        Anmeldung = CheckBoxAnmeldung.Checked
        Me.Close()

    End Sub
End Class
