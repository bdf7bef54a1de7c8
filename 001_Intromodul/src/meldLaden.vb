Imports System.Net
Imports System.IO
''' <summary>
''' Splash and licensing form: loads stored licence data, lays itself out by product version, checks
''' the serial number against the server, and raises the shared Geladen event once its progress
''' timer is running and reaches step 2. The demo, activation and buy buttons decide which of these
''' paths runs.
''' </summary>
Public NotInheritable Class meldLaden
	Public appData As String
	Public Nummer As String = Nothing
	Public Version As String = Application.ProductVersion.ToString
	Public ModulZaehler As Integer = 0
	Public aktuelleVersionsNr As Integer = 0
	Public aktuelleVersion As String = Nothing
	Public gekaufteversion As String = Nothing
	Public Lizenz As Boolean = False
	Public kdnr As Integer = 0
	Public gekauft As Date
	Public bezahlt As Integer = 0
	Public logo As Image = My.Resources.logo_ohne
	Public logoname As String = Nothing
	''' <summary>
	''' These are Shared, so subscribers hear them from any instance. Geladen fires once per
	''' instance through the Habe guard. Beenden fires from the buy button and from UltraButton1.
	''' </summary>
	Public Shared Event Geladen()
	Public Shared Event Beenden()
	''' <summary>
	''' Stays True after the first trigger, so the cycling progress bar cannot register or raise
	''' Geladen a second time.
	''' </summary>
	Public Habe As Boolean = False
	''' <summary>
	''' The base ends in "&amp;", so the query parameters are appended directly to it.
	''' </summary>
	Public abfrageSN As String = "http://www.software-shop.example/cms/front_content.php?idart=104&"
	Public produkt As String = "http://www.software-shop.example/cms/front_content.php?idart=102&version="
	Public logopfad As String = "http://www.software-shop.example/cms/kundendaten/"
	Public Shared myInfo As Boolean
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' The value is tested before PerformStep, so the action runs on the tick after the bar has
		' reached 2.
		If Me.ProgressBar1.Value = 2 Then
			If Habe = False Then
				Habe = True
				neuRegistr()
				RaiseEvent Geladen()
			End If
		End If
		' Wrapping to 0 keeps the bar looping for as long as Timer1 is enabled.
		If Me.ProgressBar1.Value = Me.ProgressBar1.Maximum Then
			Me.ProgressBar1.Value = 0
		Else
			Me.ProgressBar1.PerformStep()
		End If
	End Sub
	''' <summary>
	''' Sends kdnr, user, PC name and version to the query URL and ignores the response. Any error
	''' is swallowed, so an offline start continues.
	''' </summary>
	Private Sub neuRegistr()
		Dim url As String = abfrageSN & "sn=" & Nummer
		Try
			Dim abfrageInfo As String = abfrageSN & "kdnr=" & CStr(kdnr) & "&user=" & My.User.Name & "&pc=" & My.Computer.Name & "&version=" & Version
			Dim test As String = ReadInternetFile(abfrageInfo)
		Catch ex As Exception
		End Try
	End Sub
	Private Sub meldLaden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The path ends with a separator, so file names are appended to appData by plain
		' concatenation.
		appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\-DorneRio- Software\Terminplaner2023\"
		Dim nummern As String()
		Try
			' If the file is missing or unreadable, the Catch leaves every field at its default.
			' Nummer then stays Nothing and Load takes the demo path.
			Dim read As New Resources.ResourceReader(appData & "MyResources.res")
			Dim en As IDictionaryEnumerator
			Dim item As Object
			en = read.GetEnumerator
			Do While en.MoveNext
				item = en.Key
				' Keys must match exactly those written by the ResourceWriter blocks below. Any
				' other key is ignored.
				Select Case item
					Case ("Seriennummer")
						Nummer = en.Value.ToString
					Case ("Logoname")
						logoname = en.Value.ToString
					Case ("bezahlt")
						bezahlt = en.Value
					Case ("gekauft")
						gekauft = en.Value
					Case ("Kunden-Nr")
						kdnr = en.Value
				End Select
			Loop
			read.Close()
		Catch Oops As Exception
		End Try
		nummern = Nothing
		' Version needs at least four parts, otherwise nummern(3) throws inside Load.
		nummern = Version.Split(".")
		ModulZaehler = nummern(2)
		aktuelleVersionsNr = nummern(3)
		aktuelleVersion = nummern(0) & "." & nummern(1) & "." & nummern(2)
		Label2.Visible = False
		' Only major version "11" with a third part of 1 or 2 gets its own title text. Every other
		' version keeps the default logo placement.
		If (ModulZaehler = 1 And nummern(0) = "11") Then
			Label1.Text = "Termin- und Urlaubsplaner für das Netzwerk"
			PictureBoxLogo.Location = New Point(0, 287)
			PictureBoxLogo.Size = New System.Drawing.Size(446, 202)
		ElseIf (ModulZaehler = 2 And nummern(0) = "11") Then
			Label1.Height = 169
			PictureBoxLogo.Location = New Size(0, 172)
			PictureBoxLogo.Size = New System.Drawing.Size(448, 126)
			Label3.Location = New Size(0, 301)
			PictureBoxLogo.Size = New System.Drawing.Size(438, 185)
			PictureBoxLogo.Location = New Size(3, 320)
			Label2.Location = New Size(0, 508)
			ProgressBar1.Location = New Size(0, 538)
			Label1.Text = "Termin- und Aufgabenplaner für das Netzwerk inkl." & Chr(13) & Chr(10) & "Wartungsverträge und Kundendienst verwalten"
			Label1.Font = New Font("Arial", 18, FontStyle.Bold)
			Label1.TextAlign = ContentAlignment.TopCenter
		Else
			PictureBoxLogo.Location = New Point(0, 287)
			PictureBoxLogo.Size = New System.Drawing.Size(446, 202)
		End If
		If (Nummer Is Nothing) Then
			keineNummer()
		Else
			nummervorh()
		End If
	End Sub
	''' <summary>
	''' Shows the demo panel where the logo sits and reports usage. The timer is not started here;
	''' the demo-panel buttons choose the next step.
	''' </summary>
	Private Sub keineNummer()
		Panelfreischaltung.Visible = False
		PictureBoxLogo.Visible = False
		PanelDemo.Visible = True
		PanelDemo.Location = New Point(0, 287)
		PanelDemo.Size = New System.Drawing.Size(446, 202)
		Me.Label3.Text = "DEMO Version " & aktuelleVersion
		neuRegistr()
	End Sub
	''' <summary>
	''' Does nothing when prüfen_lizenz returns False, because that function has already switched
	''' the panels itself. It is also called after an asynchronous logo download finishes, which
	''' repeats the server check.
	''' </summary>
	Private Sub nummervorh()
		If prüfen_lizenz() Then
			Panelfreischaltung.Visible = False
			PictureBoxLogo.Visible = True
			PanelDemo.Visible = False
			Dim logodatei As String = LogoDatei(logoname)
			' Without a valid existing file, the logo_ohne resource stays in place.
			If logodatei IsNot Nothing AndAlso File.Exists(logodatei) = True Then logo = Image.FromFile(logodatei)
			PictureBoxLogo.Image = logo
			Buttonfreischalten.Enabled = False
			Label3.Text = String.Format("Lizenzierte Version {0} für: ", aktuelleVersion & "." & CStr(aktuelleVersionsNr))
			Label2.Visible = True
			Lizenz = True
			Timer1.Enabled = True
		End If
	End Sub

	''' <summary>
	''' The server answer is split on "/" into: 0 kdnr, 1 paid flag, 2 purchase date, 3 logo name, 4
	''' purchased version. An answer with fewer than five parts throws and takes the Catch path. The
	''' result is True unless one of the checks below clears test.
	''' </summary>
	Public Function prüfen_lizenz() As Boolean
		Dim test As Boolean = True
		Try
			Dim url As String = abfrageSN & "sn=" & Nummer
			Dim antwort As String = ReadInternetFile(url)
			Dim teile As String() = Nothing
			teile = antwort.Split("/")
			Dim bez As String = teile(1)
			Dim logoinfo As String = teile(3)
			Dim gekaufteversionZiffer As String = teile(4)
			' On a version mismatch the form switches to demo, but the remaining checks still run.
			If aktuelleVersion <> gekaufteversionZiffer Then
				MessageBox.Show(My.Resources.nummerpasstnicht, My.Resources.Lizenzierung, MessageBoxButtons.OK, MessageBoxIcon.Error)
				Timer1.Enabled = False
				Lizenz = False
				Panelfreischaltung.Visible = False
				PictureBoxLogo.Visible = False
				PanelDemo.Visible = True
				PanelDemo.Location = New Point(0, 287)
				PanelDemo.Size = New System.Drawing.Size(446, 202)
				Me.Label3.Text = "DEMO Version " & aktuelleVersion
				PictureBoxLogo.Image = My.Resources.demo
				test = False
			End If
			' Unpaid (0) and more than 20 days since gekauft blocks the licence. For example, a
			' purchase 21 days ago gives 21 > 20, so the form shows the demo image and starts the
			' timer.
			If CType(bez, Double) = 0 Then
				Dim anzahlTage As Integer = DateDiff(DateInterval.Day, gekauft, Date.Now)
				If anzahlTage > 20 Then
					MessageBox.Show(String.Format(My.Resources.gesperrt, gekauft.ToShortDateString) & Chr(13) & Chr(10) & My.Resources.weiterDemo, My.Resources.Lizenzierung, MessageBoxButtons.OK, MessageBoxIcon.Warning)
					Panelfreischaltung.Visible = False
					PictureBoxLogo.Visible = True
					PanelDemo.Visible = False
					PictureBoxLogo.Image = My.Resources.demo
					Timer1.Enabled = True
					Lizenz = False
					test = False
				End If
			End If
			' bez is a string and bezahlt an Integer, so VB converts before comparing.
			' ResourceWriter creates a new file, so all five keys are written again.
			If bez <> bezahlt Then
				Dim resW As New Resources.ResourceWriter(appData & "MyResources.res")
				resW.AddResource("Seriennummer", Nummer)
				resW.AddResource("Kunden-Nr", kdnr)
				resW.AddResource("bezahlt", bez)
				resW.AddResource("gekauft", gekauft)
				resW.AddResource("Logoname", logoinfo)
				resW.Close()
			End If
			' If the server names a different logo, it is downloaded synchronously to the path
			' LogoDatei allows. If that path is rejected, only the new name is recorded.
			If logoinfo <> logoname Then
				Dim ziel As String = LogoDatei(logoinfo)
				If ziel IsNot Nothing Then
					Dim myWebClient As New System.Net.WebClient
					myWebClient.DownloadFile(New Uri(logopfad & CStr(kdnr) & "/" & logoinfo), ziel)
				End If
				logoname = logoinfo
				Dim resW As New Resources.ResourceWriter(appData & "MyResources.res")
				resW.AddResource("Seriennummer", Nummer)
				resW.AddResource("Kunden-Nr", kdnr)
				resW.AddResource("bezahlt", bez)
				resW.AddResource("gekauft", gekauft)
				resW.AddResource("Logoname", logoinfo)
				resW.Close()
			End If
			prüfen_lizenz = test
		Catch ex As Exception
			' Reached when offline or when the answer is malformed. The stored bezahlt and gekauft
			' values then go through the same 20-day rule. Otherwise the function returns True, so
			' a stored licence keeps working without a connection.
			Dim tage As Integer = DateDiff(DateInterval.Day, gekauft, Date.Now)
			If tage > 20 And bezahlt = 0 Then
				MessageBox.Show(String.Format(My.Resources.gesperrt, gekauft.ToShortDateString) & Chr(13) & Chr(10) & My.Resources.weiterDemo, My.Resources.Lizenzierung, MessageBoxButtons.OK, MessageBoxIcon.Warning)
				Panelfreischaltung.Visible = False
				PictureBoxLogo.Visible = True
				PanelDemo.Visible = False
				PictureBoxLogo.Image = My.Resources.demo
				Timer1.Enabled = True
				Lizenz = False
				test = False
			End If
			prüfen_lizenz = test
		End Try
	End Function
	Private Sub Buttonkaufen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonkaufen.Click
		' Opens the product page in the default handler with aktuelleVersion appended, then asks
		' the host to close.
		System.Diagnostics.Process.Start((produkt & aktuelleVersion))
		RaiseEvent Beenden()
	End Sub
	''' <summary>
	''' The activation button stays disabled until TextChanged sees exactly 32 characters.
	''' </summary>
	Private Sub ButtonhabeNummer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonhabeNummer.Click
		Panelfreischaltung.Visible = True
		PictureBoxLogo.Visible = False
		PanelDemo.Visible = False
		Panelfreischaltung.Location = New Point(0, 287)
		Panelfreischaltung.Size = New System.Drawing.Size(446, 250)
		Buttonfreischalten.Enabled = False
	End Sub
	''' <summary>
	''' Starting the timer lets Geladen fire later with Lizenz False.
	''' </summary>
	Private Sub ButtonweiterDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonweiterDemo.Click
		Panelfreischaltung.Visible = False
		PictureBoxLogo.Visible = True
		PanelDemo.Visible = False
		PictureBoxLogo.Image = My.Resources.demo
		Timer1.Enabled = True
		Label2.Visible = True
		Lizenz = False
	End Sub
	Private Sub Buttonfreischalten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonfreischalten.Click
		' Nummer is set before the server answers, so it keeps this value even when the serial is
		' rejected.
		Nummer = TextBoxSeriennummer.Text
		Dim url As String = abfrageSN & "sn=" & Nummer
		Try
			Dim antwort As String = ReadInternetFile(url)
			Dim teile As String() = Nothing
			teile = antwort.Split("/")
			' The server marks an unknown serial with "null" in the first field.
			If teile(0) = "null" Then
				MessageBox.Show(My.Resources.nummerfalsch, My.Resources.Lizenzierung, MessageBoxButtons.OK, MessageBoxIcon.Error)
			Else
				kdnr = teile(0)
				bezahlt = teile(1)
				' The date text is parsed with the current culture.
				gekauft = CType(teile(2), Date).ToShortDateString
				logoname = teile(3)
				gekaufteversion = teile(4)
				If gekaufteversion <> aktuelleVersion Then
					MessageBox.Show(My.Resources.nummerpasstnicht, My.Resources.Lizenzierung, MessageBoxButtons.OK, MessageBoxIcon.Error)
					Return
				End If
				' Lets the first activation create the folder for the resource file; this does
				' nothing if the folder already exists.
				System.IO.Directory.CreateDirectory(appData)
				Dim resW As New Resources.ResourceWriter(appData & "MyResources.res")
				resW.AddResource("Seriennummer", TextBoxSeriennummer.Text)
				resW.AddResource("Kunden-Nr", kdnr)
				resW.AddResource("bezahlt", bezahlt)
				resW.AddResource("gekauft", gekauft)
				resW.AddResource("Logoname", logoname)
				resW.Close()
				Dim abfrageInfo As String = abfrageSN & "kdnr=" & CStr(kdnr) & "&user=" & My.User.Name & "&pc=" & My.Computer.Name & "&version=" & Version
				Dim test As String = ReadInternetFile(abfrageInfo)
				' The download completion calls nummervorh, which rechecks the licence and starts
				' the timer.
				logoabfragen()
			End If
		Catch ex As Exception
			MessageBox.Show(My.Resources.keinWeb, My.Resources.Lizenzierung, MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	Private Sub logoabfragen()
		If logoname Is Nothing Then
			Exit Sub
		Else
			Dim ziel As String = LogoDatei(logoname)
			If ziel Is Nothing Then Exit Sub
			Try
				Dim myWebClient As New System.Net.WebClient
				AddHandler myWebClient.DownloadFileCompleted, AddressOf _DownloadFileCompleted
				myWebClient.DownloadFileAsync(New Uri(logopfad & CStr(kdnr) & "/" & logoname), ziel)
			Catch ex As Exception
			End Try
		End If
	End Sub
	''' <summary>
	''' Keeps a server-supplied name inside appData. The full path must start with the base
	''' (case-insensitive) and be longer than it. For example, "logo.png" maps to appData\logo.png,
	''' while "..\x.png" resolves outside the base and gives Nothing. Invalid names or Nothing also
	''' give Nothing through the Catch.
	''' </summary>
	Private Function LogoDatei(ByVal name As String) As String
		Try
			Dim basis As String = Path.GetFullPath(appData)
			If Not basis.EndsWith(Path.DirectorySeparatorChar.ToString) Then basis &= Path.DirectorySeparatorChar
			Dim ziel As String = Path.GetFullPath(Path.Combine(basis, name))
			If ziel.Length <= basis.Length OrElse Not ziel.StartsWith(basis, StringComparison.OrdinalIgnoreCase) Then Return Nothing
			Return ziel
		Catch ex As Exception
			Return Nothing
		End Try
	End Function
	''' <summary>
	''' VB relaxed delegate conversion lets this attach without event arguments. It runs whether or
	''' not the download succeeded, because the result is never inspected.
	''' </summary>
	Private Sub _DownloadFileCompleted()
		nummervorh()
	End Sub
	''' <summary>
	''' A plain GET that returns the whole body. Exceptions reach the caller, and every caller
	''' catches them.
	''' </summary>
	Private Function ReadInternetFile(ByVal url As String) As String
		Dim request As WebRequest = WebRequest.Create(url)
		request.Method = "GET"
		Dim response As WebResponse = request.GetResponse
		Dim reader As StreamReader = New StreamReader(response.GetResponseStream)
		ReadInternetFile = reader.ReadToEnd
		reader.Close()
		response.Close()
	End Function
	Private Sub TextBoxSeriennummer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSeriennummer.TextChanged
		' Only an input of exactly 32 characters enables activation.
		If TextBoxSeriennummer.TextLength = 32 Then
			Buttonfreischalten.Enabled = True
		Else
			Buttonfreischalten.Enabled = False
		End If
	End Sub
	''' <summary>
	''' Closes through Beenden without touching licence state.
	''' </summary>
	Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
		RaiseEvent Beenden()
	End Sub
End Class
