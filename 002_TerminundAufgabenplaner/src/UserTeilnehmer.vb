' Edits the people who take part in the scheduler, bound to the Personen table. On load, the form
' fills its own copy of the table, lists the main form's categories in a combo box and hooks every
' editor so that any change shows the save button. Saving writes the bound values back to the
' database and reloads the main form's people. Colour changes go straight to the matching
' scheduler resource. Ticking the Google box can create a Google participant, and renaming a
' synced person is blocked.
Imports DevExpress.XtraScheduler

Public Class UserTeilnehmer
    Friend neuTeilnehmer As Boolean = False
    Private Sub UserTeilnehmer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The connection string must be set before Fill, because Fill opens the connection.
        Me.PersonenTableAdapter.Connection.ConnectionString = Provider & DatenbankPfad
        Me.PersonenTableAdapter.Fill(Me.TerminplanerDataSet.Personen)
        Me.txtEmailAddress.DataSource = MDIForm.KategorieBindingSource
        Me.txtEmailAddress.DisplayMember = "Kategorie"
        Me.txtEmailAddress.ValueMember = "ID"
        ' Single quotes are doubled for the filter expression, so O'Neil becomes
        ' Caption='O''Neil'.
        MDIForm.SchedulerDataStorage1.Resources.Filter = "Caption='" & txtName.Text.Replace("'", "''") & "'"
        CheckBoxUserGoogle.Enabled = GoogleJaNein
        LabelGoogle.Enabled = GoogleJaNein
        PictureEdit1.DataBindings.Add("Image", PersonenBindingSource, "Foto", True)
        ' None of these handlers saves anything; they only reveal the button, and the save happens
        ' in its click handler.
        AddHandler txtName.TextChanged, Sub() speichernEin()
        AddHandler txtEmailAddress.SelectedIndexChanged, Sub() speichernEin()
        AddHandler chkVisible.CheckedChanged, Sub() speichernEin()
        AddHandler chkLocked.CheckedChanged, Sub() speichernEin()
        AddHandler chkAppointmentActionsEnabled.CheckedChanged, Sub() speichernEin()
        AddHandler UltraColorFarbe1.ColorChanged, Sub() speichernEin()
        AddHandler CheckBoxUserGoogle.CheckedChanged, Sub() speichernEin()
    End Sub
    Private Sub speichernEin()
        Buttonspeichern.Visible = True
    End Sub

    Private Sub Buttonspeichern_Click(sender As Object, e As EventArgs) Handles Buttonspeichern.Click
        ' Writing every binding first makes the row hold the latest editor values before EndEdit
        ' and Update.
        For Each b As Binding In PersonenBindingSource.CurrencyManager.Bindings : b.WriteValue() : Next ' Mono's EndEdit leaves this out
        PersonenBindingSource.EndEdit()
        PersonenTableAdapter.Update(TerminplanerDataSet.Personen)
        ' The main form keeps its own dataset, so it has to be refilled to see the saved row.
        MDIForm.PersonenTableAdapter.Fill(MDIForm.TerminplanerDataSet.Personen)
        MDIForm.Personen_laden()
        Buttonspeichern.Visible = False
        ' Clearing the flag lets the rename check compare against this saved name.
        neuTeilnehmer = False
    End Sub

    Private Sub GridView1_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        MDIForm.SchedulerDataStorage1.Resources.Filter = "Caption='" & txtName.Text.Replace("'", "''") & "'"

    End Sub

    Private Sub UltraColorFarbe1_EditValueChanged(sender As Object, e As EventArgs) Handles UltraColorFarbe1.EditValueChanged
        ' Picks the resource of the current person by its ID; a new person has none until it is saved.
        Dim AktResource As DevExpress.XtraScheduler.Resource = MDIForm.SchedulerDataStorage1.Resources.GetResourceById(PersonenBindingSource.Current("ID"))
        ' The resource is recoloured at once, before any save.
        AktResource.SetColor(UltraColorFarbe1.Color)
        ' The colour is kept as a signed ARGB integer, so opaque red is stored as -65536.
        TextFarbe.Text = UltraColorFarbe1.Color.ToArgb()
    End Sub

    Private Sub TextFarbe_TextChanged(sender As Object, e As EventArgs) Handles TextFarbe.TextChanged
        UltraColorFarbe1.EditValue = TextFarbe.Text
    End Sub


    Private Sub CheckBoxUserGoogle_Click(sender As Object, e As EventArgs) Handles CheckBoxUserGoogle.Click
        If GoogleJaNein = True Then
            ' The participant is created under the name as typed at this moment.
            If CheckBoxUserGoogle.Checked = True Then MDIForm.Google_Teilnehmer_anlegen(txtName.Text)
        End If
    End Sub

    Private Sub txtName_LostFocus(sender As Object, e As EventArgs) Handles txtName.LostFocus
        ' The Google calendar is created under the name, so renaming an already synced person
        ' (a name other than the saved one) turns syncing off.
        If CheckBoxUserGoogle.Checked = True And neuTeilnehmer = False AndAlso txtName.Text <> PersonenBindingSource.Current.Row("Person", DataRowVersion.Original) Then
            MessageBox.Show("Achtung, wenn Sie in diesem Feld den Namen ändern," & Chr(13) & Chr(10) & "müssen Sie die Google-Synchronisierung abschalten!!", "ACHTUNG!!!!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CheckBoxUserGoogle.Checked = False
        End If
    End Sub

    Private Sub ButtonneuenTeilnehmer_Click(sender As Object, e As EventArgs) Handles ButtonneuenTeilnehmer.Click
        ' An added row has no Original version, so this flag keeps the rename check from reading
        ' one.
        neuTeilnehmer = True
        PersonenBindingSource.AddNew()
    End Sub

    Private Sub ButtonBild_Click(sender As Object, e As EventArgs) Handles ButtonBild.Click
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        OpenFileDialog1.Title = "neues Foto"
        ' The new picture reaches the Foto column only through the binding set up on load.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then PictureEdit1.Image = Image.FromFile(OpenFileDialog1.FileName)

    End Sub
End Class
