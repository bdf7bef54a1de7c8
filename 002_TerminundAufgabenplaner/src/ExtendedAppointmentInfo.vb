' Holds extra per-appointment values next to an Infragistics UltraWinSchedule Appointment: a set
' of strings, two DateTime values, two CheckState flags and an AppointmentLabel. The Appointment
' is fixed at construction and exposed read-only. Every other value has a plain getter and setter
' with no validation. InitializeFrom copies another instance's values into this one but leaves
' this instance's own Appointment and Label as they were.
Imports Infragistics.Win.UltraWinSchedule

''' <summary>
''' Marked Serializable so instances can go through .NET serialization, and the field that holds the
''' Appointment reference is part of that object graph as well.
''' </summary>
<Serializable()> _
Public Class ExtendedAppointmentInfo

	''' <summary>
	''' Leaves the Appointment reference as Nothing, and since the Appointment property has no
	''' setter, an instance built this way never gets one.
	''' </summary>
	Public Sub New()
	End Sub

	Public Sub New(ByVal appointment As Appointment)
		' This is the only place the Appointment is assigned, so later reads return this same
		' reference.
		_appointment = appointment
	End Sub

	Private _appointment As Appointment = Nothing

	''' <summary>
	''' ID starts as an empty string rather than Nothing, as the other string fields do, so a fresh
	''' instance reports "" until a setter stores something else, which may itself be Nothing.
	''' </summary>
	Private _ID As String = String.Empty
	Public Property ID() As String
		Get
			Return _ID
		End Get
		Set(ByVal value As String)
			_ID = value
		End Set
	End Property
	''' <summary>
	''' Starts as Nothing, and InitializeFrom never copies it, so a label has to be set through
	''' Label on each instance.
	''' </summary>
	Private _appointmentLabel As AppointmentLabel = Nothing
	Private _RepOwner As String = [String].Empty
	Private _strasse As String = [String].Empty
	Private _aname As String = [String].Empty
	Private _personLabel As String = [String].Empty
	Private _arttermin As String = [String].Empty
	Private _telefon As String = [String].Empty
	Private _kwert As String = [String].Empty

	Private _strassenach As String = [String].Empty
	Private _anamenach As String = [String].Empty
	Private _telefonnach As String = [String].Empty
	Private _locationnach As String = [String].Empty
	''' <summary>
	''' Both DateTime fields start at DateTime.MinValue, which is what a fresh instance reports
	''' until a setter runs.
	''' </summary>
	Private _angelegtam As DateTime = DateTime.MinValue
	Private _angelegtum As DateTime = DateTime.MinValue
	''' <summary>
	''' Both flags are Windows Forms CheckState values and start Unchecked.
	''' </summary>
	Private _liegend As CheckState = CheckState.Unchecked
	Private _sitzend As CheckState = CheckState.Unchecked

	Public Property RepOwner() As String
		Get
			Return _RepOwner
		End Get
		Set(ByVal value As String)
			_RepOwner = value
		End Set
	End Property

	''' <summary>
	''' Returns the reference passed to the constructor, or Nothing when the parameterless
	''' constructor was used.
	''' </summary>
	Public ReadOnly Property Appointment() As Appointment
		Get
			Return _appointment
		End Get
	End Property

	Public Property locationnach() As String
		Get
			Return _locationnach
		End Get
		Set(ByVal value As String)
			_locationnach = value
		End Set
	End Property

	Public Property Strassenach() As String
		Get
			Return _strassenach
		End Get
		Set(ByVal value As String)
			_strassenach = value
		End Set
	End Property
	Public Property Telefonnach() As String
		Get
			Return _telefonnach
		End Get
		Set(ByVal value As String)
			_telefonnach = value
		End Set
	End Property
	Public Property ANamenach() As String
		Get
			Return _anamenach
		End Get
		Set(ByVal value As String)
			_anamenach = value
		End Set
	End Property
	Public Property angelegtam() As System.DateTime
		Get
			Return _angelegtam
		End Get
		Set(ByVal value As System.DateTime)
			_angelegtam = value
		End Set
	End Property
	Public Property angelegtum() As System.DateTime
		Get
			Return _angelegtum
		End Get
		Set(ByVal value As System.DateTime)
			_angelegtum = value
		End Set
	End Property
	Public Property liegend() As System.Windows.Forms.CheckState
		Get
			Return _liegend
		End Get
		Set(ByVal value As System.Windows.Forms.CheckState)
			_liegend = value
		End Set
	End Property
	Public Property sitzend() As System.Windows.Forms.CheckState
		Get
			Return _sitzend
		End Get
		Set(ByVal value As System.Windows.Forms.CheckState)
			_sitzend = value
		End Set
	End Property

	Public Property Label() As AppointmentLabel
		Get
			Return _appointmentLabel
		End Get
		Set(ByVal value As AppointmentLabel)
			_appointmentLabel = value
		End Set
	End Property

	Public Property PersonWer() As String
		Get
			Return _personLabel
		End Get
		Set(ByVal value As String)
			_personLabel = value
		End Set
	End Property

	Public Property ArtTermin() As String
		Get
			Return _arttermin
		End Get
		Set(ByVal value As String)
			_arttermin = value
		End Set
	End Property
	Public Property Strasse() As String
		Get
			Return _strasse
		End Get
		Set(ByVal value As String)
			_strasse = value
		End Set
	End Property
	Public Property KWert() As String
		Get
			Return _kwert
		End Get
		Set(ByVal value As String)
			_kwert = value
		End Set
	End Property
	Public Property Telefon() As String
		Get
			Return _telefon
		End Get
		Set(ByVal value As String)
			_telefon = value
		End Set
	End Property
	Public Property AName() As String
		Get
			Return _aname
		End Get
		Set(ByVal value As String)
			_aname = value
		End Set
	End Property
	Private _Wartungsnummer As String = String.Empty
	Public Property Wartungsnummer() As String
		Get
			Return _Wartungsnummer
		End Get
		Set(ByVal value As String)
			_Wartungsnummer = value
		End Set
	End Property

	''' <summary>
	''' Copies the extended information from another instance.
	''' </summary>
	''' <param name="source">the ExtAppInfo to be cloned</param>
	Public Sub InitializeFrom(ByVal source As ExtendedAppointmentInfo)
		' A Nothing source is ignored without error, and every field keeps its current value.
		If source IsNot Nothing Then
			' Copies backing fields directly rather than through the properties. Every copied
			' value is a string, DateTime or CheckState, so a later change to source's fields does
			' not show up here.
			Me._strasse = source._strasse
			Me._aname = source._aname
			Me._arttermin = source._arttermin
			Me._personLabel = source._personLabel
			Me._RepOwner = source._RepOwner
			Me._telefon = source._telefon
			Me._kwert = source._kwert
			Me._strassenach = source._strassenach
			Me._anamenach = source._anamenach
			Me._telefonnach = source._telefonnach
			Me._locationnach = source._locationnach
			Me._angelegtam = source._angelegtam
			Me._angelegtum = source._angelegtum
			Me._sitzend = source._sitzend
			Me._liegend = source._liegend
			' ID is copied as well, so after the call both instances report the same ID, and
			' _appointment and _appointmentLabel are the only fields left uncopied.
			Me._ID = source._ID
			Me._Wartungsnummer = source._Wartungsnummer
		End If
	End Sub
End Class
