Imports System
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient


''' <summary>
''' Form for choosing a SQL Server or MySQL server, database and address table, then mapping up to
''' 18 address fields onto that table's columns. The choices are kept in MySQLPfade.res, in the
''' folder of the file named by Deklar.DatenbankPfad, and are read back on Load and again in OK.
''' </summary>
Public Class frmSQL
    Public MyDataset As TerminplanerDataSet
    ''' <summary>
    ''' Only Load sets this, from the saved resource file. When True, OK builds a fresh OLE DB
    ''' connection and reapplies the saved column mappings.
    ''' </summary>
    Public SQLJANEIN As Boolean = False
    ''' <summary>
    ''' Used only by the SQL Server branch of ComboDatenbank_DropDown, whose Finally closes it.
    ''' </summary>
    Public con As SqlConnection = Nothing
    ''' <summary>
    ''' Used by OK's MySQL branch; both DropDown handlers declare a local con1 that hides this
    ''' field.
    ''' </summary>
    Public con1 As MySqlConnection = Nothing
    ''' <summary>
    ''' Set by ComboAdressen_DropDown's SQL Server branch. OK reuses it unless SQLJANEIN is True or
    ''' it is still Nothing.
    ''' </summary>
    Public cn As OleDb.OleDbConnection
    ''' <summary>
    ''' Filled by OK; the column captions of its first table become the items of every mapping
    ''' combo.
    ''' </summary>
    Public DS As DataSet
    Public SQLVerbindung As String


    ''' <summary>
    ''' Restores the connection settings key by key when the resource file exists. Unknown keys are
    ''' skipped here; the field-mapping keys such as ID are read in OK once the mapping combos
    ''' exist.
    ''' </summary>
    Private Sub frmSQL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DBPfad As New FileInfo(Deklar.DatenbankPfad)
        Dim pfad As String = DBPfad.Directory.ToString

        If File.Exists(pfad & "\MySQLPfade.res") Then

            Dim MyAppClass As New Resources.ResourceReader(pfad & "\MySQLPfade.res")
            Dim enumerator As System.Collections.IDictionaryEnumerator
            enumerator = MyAppClass.GetEnumerator()
            Do While enumerator.MoveNext
                Select Case enumerator.Key
                    Case "SQLJANEIN"
                        ' VB converts the stored string to Boolean, so the "True" written by
                        ' ButtonSQLSave_Click becomes True.
                        SQLJANEIN = enumerator.Value.ToString
                    Case "ComboSQL"
                        ComboSQL.Text = enumerator.Value.ToString
                    Case "Benutzer"
                        UsernameTextBox.Text = enumerator.Value.ToString
                    Case "Passwort"
                        PasswordTextBox.Text = enumerator.Value.ToString
                    Case "Datenbank"
                        ComboDatenbank.Text = enumerator.Value.ToString
                    Case "Adressen"
                        ComboAdressen.Text = enumerator.Value.ToString
                    Case "MySQL"
                        ' The stored value is "True" or "false", which converts to the Boolean
                        ' flag. If the key is absent, the flag keeps its earlier value.
                        Deklar.MySQLorSQL = enumerator.Value.ToString
                End Select
            Loop
            MyAppClass.Close()
            ' The saved table name is already in ComboAdressen, so OK can load its columns without
            ' any dropdown being opened.
            OK.Enabled = True


            ' Item 1 of CheckSQL stands for MySQL and item 0 for SQL Server; ButtonSQLSave_Click
            ' uses the same indexes.
            If Deklar.MySQLorSQL = True Then
                CheckSQL.Items(1).CheckState = CheckState.Checked
            Else
                CheckSQL.Items(0).CheckState = CheckState.Checked
            End If


        End If
    End Sub
    ''' <summary>
    ''' Column 0 of the enumerator table holds the server name and column 1 the instance name. Only
    ''' rows whose instance name is longer than one character are listed, so a default instance with
    ''' an empty name is left out. For example, server PC1 with instance SQLEXPRESS appears as
    ''' PC1\SQLEXPRESS.
    ''' </summary>
    Private Sub DisplayData(ByVal table As DataTable)
        ' Also removes the placeholder item added by ComboSQL_DropDown.
        ComboSQL.Items.Clear()
        For Each row As DataRow In table.Rows
            If Len(row(1)) > 1 Then
                ComboSQL.Items.Add(row(0) & "\" & row(1))
            End If
        Next
    End Sub

    Private Sub ComboSQL_DropDown(sender As Object, e As EventArgs) Handles ComboSQL.DropDown
        ' The placeholder is selected and DoEvents lets the combo repaint before the network
        ' search blocks the UI thread. The search runs again on every dropdown.
        ComboSQL.Items.Add("Sql-Server werden gesucht....")
        ComboSQL.SelectedIndex = 0
        Application.DoEvents()

        Dim sqlSources As System.Data.Sql.SqlDataSourceEnumerator = System.Data.Sql.SqlDataSourceEnumerator.Instance
        Dim dataTable As DataTable = sqlSources.GetDataSources()
        DisplayData(dataTable)


    End Sub


    ''' <summary>
    ''' Loads the chosen table into DS, using either the MySQL or the OLE DB path. It then rebuilds
    ''' the 18 mapping combos and, for saved settings, fills them from the resource file.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        GroupAdr.Visible = True
        ' Y coordinate of the first mapping combo. Each further combo is 20 pixels lower, so
        ' Combo17 sits at 15 + 17 × 20 = 355.
        Dim Position As Integer = 15
        Dim dataadapter As OleDb.OleDbDataAdapter

        If CheckSQL.Items(1).CheckState = CheckState.Checked Then
            Dim Command1 As New MySqlCommand
            Dim DataAdapter1 As New MySqlDataAdapter

            Dim datatable1 As New DataTable
            Dim SQL1 As String


            con1 = New MySqlConnection
            con1.ConnectionString = "server=" & ComboSQL.Text & "; User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & "; Database=" & ComboDatenbank.Text & ";"

            Try
                con1.Open()
                DS = New DataSet()

                ' Backticks inside the name are doubled so the name stays one quoted identifier;
                ' a`b becomes `a``b`.
                SQL1 = "select * from `" & ComboAdressen.Text.Replace("`", "``") & "`;"
                Command1.Connection = con1
                Command1.CommandText = SQL1

                DataAdapter1.SelectCommand = Command1
                DataAdapter1.Fill(DS)

            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString)
                ' On failure the old mapping combos stay as they were, because the rebuild below
                ' is skipped. The Finally block still closes the connection.
                Exit Sub
            Finally
                con1.Close()
            End Try
        Else
            ' A connection made by ComboAdressen_DropDown is reused. A new one is built when
            ' settings came from the file or when none exists yet.
            If SQLJANEIN = True OrElse cn Is Nothing Then
                cn = New OleDb.OleDbConnection
                cn.ConnectionString = "Provider=SQLOLEDB;Data Source=" & ComboSQL.Text & ";User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & ";Initial Catalog=" & ComboDatenbank.Text
            End If
            Dim CN1 = cn
            ' Closing brackets in the name are doubled; a]b becomes [a]]b]. Fill opens the closed
            ' connection itself and closes it again.
            dataadapter = New OleDb.OleDbDataAdapter("select * from [" & ComboAdressen.Text.Replace("]", "]]") & "]", CN1)
            DS = New DataSet()
            Try
                dataadapter.Fill(DS)
            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString)
                Exit Sub
            Finally
                CN1.Close()
            End Try
        End If


        ' Alle Combobox löschen
        For Index = AdrFelder.Controls.Count - 1 To 0 Step -1
            ' Walking backwards keeps the indexes of controls not yet visited valid while items
            ' are removed.
            Dim Combobox_Entfernen As Control = AdrFelder.Controls(Index)
            ' Only plain ComboBox controls are removed, so other controls in AdrFelder stay.
            If Combobox_Entfernen.GetType Is GetType(ComboBox) Then
                AdrFelder.Controls.Remove(Combobox_Entfernen)
            End If
        Next


        ' Combobox erstellen

        For counter = 0 To 17

            ' The names Combo0 to Combo17 are the keys used by the restore block below and by
            ' ButtonSQLSave_Click, so renaming them breaks both.
            Dim Combobox As New ComboBox
            Combobox.Location = New Point(144, Position)
            Combobox.Size = New Point(261, 21)
            Combobox.Name = "Combo" & counter

            ' Every combo gets the full column list of the first result table.
            For liste = 0 To DS.Tables(0).Columns.Count - 1
                Combobox.Items.Add(DS.Tables(0).Columns.Item(liste).Caption)
            Next

            AdrFelder.Controls.Add(Combobox)
            Position = Position + 20
        Next


        ' vorherige einstellungen 

        If SQLJANEIN = True Then
            ' SQLJANEIN can only be True if Load found this file, so the file is expected to exist
            ' here.
            Dim DBPfad As New FileInfo(Deklar.DatenbankPfad)
            Dim pfad As String = DBPfad.Directory.ToString
            Dim MyAppClass As New Resources.ResourceReader(pfad & "\MySQLPfade.res")
            Dim enumerator As System.Collections.IDictionaryEnumerator
            enumerator = MyAppClass.GetEnumerator()
            Do While enumerator.MoveNext
                Select Case enumerator.Key
                    Case "ID"
                        ' Setting Text shows the saved column name even when the current table has
                        ' no such column.
                        AdrFelder.Controls.Item("Combo0").Text = enumerator.Value.ToString
                    Case "Anrede"
                        AdrFelder.Controls.Item("Combo1").Text = enumerator.Value.ToString
                    Case "Firma"
                        AdrFelder.Controls.Item("Combo2").Text = enumerator.Value.ToString
                    Case "Vorname"
                        AdrFelder.Controls.Item("Combo3").Text = enumerator.Value.ToString
                    Case "Nachname"
                        AdrFelder.Controls.Item("Combo4").Text = enumerator.Value.ToString
                    Case "Strasse"
                        AdrFelder.Controls.Item("Combo5").Text = enumerator.Value.ToString
                    Case "PLZ"
                        AdrFelder.Controls.Item("Combo6").Text = enumerator.Value.ToString
                    Case "Ort"
                        AdrFelder.Controls.Item("Combo7").Text = enumerator.Value.ToString
                    Case "TelefonZ"
                        AdrFelder.Controls.Item("Combo8").Text = enumerator.Value.ToString
                    Case "TelefonD"
                        AdrFelder.Controls.Item("Combo9").Text = enumerator.Value.ToString
                    Case "Mobil"
                        AdrFelder.Controls.Item("Combo10").Text = enumerator.Value.ToString
                    Case "Fax"
                        AdrFelder.Controls.Item("Combo11").Text = enumerator.Value.ToString
                    Case "EMail"
                        AdrFelder.Controls.Item("Combo12").Text = enumerator.Value.ToString
                    Case "www"
                        AdrFelder.Controls.Item("Combo13").Text = enumerator.Value.ToString
                    Case "Rubrik"
                        AdrFelder.Controls.Item("Combo14").Text = enumerator.Value.ToString
                    Case "Anmerkung"
                        AdrFelder.Controls.Item("Combo15").Text = enumerator.Value.ToString
                    Case "Datum"
                        AdrFelder.Controls.Item("Combo16").Text = enumerator.Value.ToString
                    Case "KDNR"
                        AdrFelder.Controls.Item("Combo17").Text = enumerator.Value.ToString

                End Select
            Loop
            MyAppClass.Close()
        End If
    End Sub



    ''' <summary>
    ''' Lists the databases on the chosen server, using the engine selected in CheckSQL.
    ''' </summary>
    Private Sub ComboDatenbank_DropDown(sender As Object, e As EventArgs) Handles ComboDatenbank.DropDown
        ' The binding is cleared first, because Items cannot be changed while DataSource is set.
        ComboDatenbank.DataSource = Nothing
        ComboDatenbank.Items.Add("Sql-Datenbanken werden gesucht....")
        ComboDatenbank.SelectedIndex = 0
        Application.DoEvents()

        Try


            If CheckSQL.Items(1).CheckState = CheckState.Checked Then

                Dim command1 As New MySqlCommand
                Dim dataadapter1 As New MySqlDataAdapter
                Dim ds1 As New DataSet()
                Dim sql1 As String
                Dim datatable1 As New DataTable


                Dim con1 As New MySqlConnection

                ' No database is named, so the connection is server-level, as Show Databases
                ' needs.
                con1.ConnectionString = "server=" & ComboSQL.Text & "; User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & ";"
                con1.Open()

                sql1 = "Show Databases;"
                command1.Connection = con1
                command1.CommandText = sql1

                dataadapter1.SelectCommand = command1
                dataadapter1.Fill(datatable1)
                ComboDatenbank.DataSource = datatable1
                ' Show Databases returns its names in a column called Database.
                ComboDatenbank.DisplayMember = "Database"

                con1.Close()

            Else

                ' Connects to master, where the sp_databases procedure returns one row per
                ' database in the Database_Name column.
                SQLVerbindung = "Data Source=" & ComboSQL.Text & ";Initial Catalog=Master;Persist Security Info=True;User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text
                con = New SqlConnection(SQLVerbindung)
                con.Open()
                Dim com As New SqlCommand("sp_databases", con)
                com.CommandType = CommandType.StoredProcedure
                ' Removes the placeholder before the real names are added.
                ComboDatenbank.Items.Clear()

                Dim dr As SqlDataReader = com.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read()
                        ComboDatenbank.Items.Add(dr("Database_Name"))
                    End While
                End If

                con.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        Finally
            ' Closes only the SQL Server connection; the MySQL branch closes its local connection
            ' on the success path.
            If con IsNot Nothing Then con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Lists the tables of the chosen database, which the user picks as the address table.
    ''' </summary>
    Private Sub ComboAdressen_DropDown(sender As Object, e As EventArgs) Handles ComboAdressen.DropDown
        ComboAdressen.DataSource = Nothing
        ComboAdressen.Items.Add("Tabellen werden geladen....")
        ComboAdressen.SelectedIndex = 0
        Application.DoEvents()

        If CheckSQL.Items(1).CheckState = CheckState.Checked Then
            Dim command1 As New MySqlCommand
            Dim dataadapter1 As New MySqlDataAdapter
            Dim ds1 As New DataSet()
            Dim sql1 As String
            Dim datatable1 As New DataTable


            Dim con1 As New MySqlConnection

            con1.ConnectionString = "server=" & ComboSQL.Text & "; User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & "; Database=" & ComboDatenbank.Text & ";"
            Try
                con1.Open()

                ' The schema name is passed as a parameter instead of being pasted into the SQL.
                sql1 = "SELECT DISTINCT TABLE_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE  TABLE_SCHEMA=@schema;"
                command1.Connection = con1
                command1.CommandText = sql1
                command1.Parameters.AddWithValue("@schema", ComboDatenbank.Text)

                dataadapter1.SelectCommand = command1
                dataadapter1.Fill(datatable1)
                ' Binding replaces the placeholder item with the table names.
                ComboAdressen.DataSource = datatable1
                ComboAdressen.DisplayMember = "TABLE_NAME"

            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString)
            Finally
                con1.Close()
            End Try



        Else


            ' Replaced on every dropdown; OK later reuses this connection.
            cn = New OleDb.OleDbConnection
            cn.ConnectionString = "Provider=SQLOLEDB;Data Source=" & ComboSQL.Text & ";User ID=" & UsernameTextBox.Text & ";Password=" & PasswordTextBox.Text & ";Initial Catalog=" & ComboDatenbank.Text
            Try
                cn.Open()

                Dim dt As DataTable

                ' The restriction array holds catalog, schema, table name and table type. Only
                ' type TABLE is asked for, so views are not listed.
                dt = cn.GetOleDbSchemaTable _
                        (System.Data.OleDb.OleDbSchemaGuid.Tables, _
                          New Object() {Nothing, Nothing, Nothing, "TABLE"})

                ComboAdressen.Items.Clear()
                For i = 0 To dt.Rows.Count - 1
                    ComboAdressen.Items.Add(dt.Rows(i).Item("TABLE_NAME").ToString)
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message.ToString)
            Finally
                cn.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Choosing a table is enough to allow loading its columns.
    ''' </summary>
    Private Sub ComboAdressen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboAdressen.SelectedIndexChanged

        OK.Enabled = True

    End Sub

    ''' <summary>
    ''' Requires OK to have built Combo0 to Combo17 first, since Controls.Item returns Nothing for a
    ''' missing name and reading Text would then fail. ResourceWriter creates or overwrites the
    ''' file.
    ''' </summary>
    Private Sub ButtonSQLSave_Click(sender As Object, e As EventArgs) Handles ButtonSQLSave.Click
        Dim DBPfad As New FileInfo(Deklar.DatenbankPfad)
        Dim pfad As String = DBPfad.Directory.ToString


        Dim MyAppClass As New Resources.ResourceWriter(pfad & "\MySQLPfade.res")

        ' Always written as "True", so the next Load followed by OK restores these mappings.
        MyAppClass.AddResource("SQLJANEIN", "True")
        MyAppClass.AddResource("ComboSQL", ComboSQL.Text)
        MyAppClass.AddResource("Benutzer", UsernameTextBox.Text)
        MyAppClass.AddResource("Passwort", PasswordTextBox.Text)
        MyAppClass.AddResource("Datenbank", ComboDatenbank.Text)
        MyAppClass.AddResource("Adressen", ComboAdressen.Text)
        MyAppClass.AddResource("ID", AdrFelder.Controls.Item("Combo0").Text)
        MyAppClass.AddResource("Anrede", AdrFelder.Controls.Item("Combo1").Text)
        MyAppClass.AddResource("Firma", AdrFelder.Controls.Item("Combo2").Text)
        MyAppClass.AddResource("Vorname", AdrFelder.Controls.Item("Combo3").Text)
        MyAppClass.AddResource("Nachname", AdrFelder.Controls.Item("Combo4").Text)
        MyAppClass.AddResource("Strasse", AdrFelder.Controls.Item("Combo5").Text)
        MyAppClass.AddResource("PLZ", AdrFelder.Controls.Item("Combo6").Text)
        MyAppClass.AddResource("Ort", AdrFelder.Controls.Item("Combo7").Text)
        MyAppClass.AddResource("TelefonZ", AdrFelder.Controls.Item("Combo8").Text)
        MyAppClass.AddResource("TelefonD", AdrFelder.Controls.Item("Combo9").Text)
        MyAppClass.AddResource("Mobil", AdrFelder.Controls.Item("Combo10").Text)
        MyAppClass.AddResource("Fax", AdrFelder.Controls.Item("Combo11").Text)
        MyAppClass.AddResource("EMail", AdrFelder.Controls.Item("Combo12").Text)
        MyAppClass.AddResource("www", AdrFelder.Controls.Item("Combo13").Text)
        MyAppClass.AddResource("Rubrik", AdrFelder.Controls.Item("Combo14").Text)
        MyAppClass.AddResource("Anmerkung", AdrFelder.Controls.Item("Combo15").Text)
        MyAppClass.AddResource("Datum", AdrFelder.Controls.Item("Combo16").Text)
        MyAppClass.AddResource("KDNR", AdrFelder.Controls.Item("Combo17").Text)

        ' The MySQL key records the engine as "True" or "false". It is missing when neither box is
        ' checked.
        If CheckSQL.Items(1).CheckState = CheckState.Checked Then
            MyAppClass.AddResource("MySQL", "True")
        End If
        If CheckSQL.Items(0).CheckState = CheckState.Checked Then
            MyAppClass.AddResource("MySQL", "false")
        End If
        ' The resources are written to disk on Close.
        MyAppClass.Close()
        ButtonSQLSave.Visible = False
    End Sub

    Private Sub ButtonHilfe_Click(sender As Object, e As EventArgs) Handles ButtonHilfe.Click
        ' Chr(13) and Chr(10) split the message over two lines.
        MessageBox.Show("Wenn Ihr SQL-Server nicht automatisch angezeigt wird" & Chr(13) & Chr(10) & "dann tragen Sie diesen selbst ein!", "Sql-Server fehlt?", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub Buttonschliessen_Click(sender As Object, e As EventArgs) Handles Buttonschliessen.Click
        Me.Close()
    End Sub


End Class
