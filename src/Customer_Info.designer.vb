Option Strict On
Option Explicit On
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
<Table(Name:="dbo.[Customer Info]")> _
Partial Public Class Customer_Info
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _FirstName As String
	
	Private _LastName As String
	
	Private _Address As String
	
	Private _City As String
	
	Private _State As String
	
	Private _Zip As String
	
	Private _Email As String
	
	Private _Phone As String
	
	Private _Mobile As String
	
	Private _CustomerNumber As String
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
	End Sub
	
	<Column(Storage:="_FirstName", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)>  _
	Public Property FirstName() As String
		Get
			Return Me._FirstName
		End Get
		Set
			If (String.Equals(Me._FirstName, value) = false) Then
				Me.SendPropertyChanging
				Me._FirstName = value
				Me.SendPropertyChanged("FirstName")
			End If
		End Set
	End Property
	
	<Column(Storage:="_LastName", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)>  _
	Public Property LastName() As String
		Get
			Return Me._LastName
		End Get
		Set
			If (String.Equals(Me._LastName, value) = false) Then
				Me.SendPropertyChanging
				Me._LastName = value
				Me.SendPropertyChanged("LastName")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Address", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)>  _
	Public Property Address() As String
		Get
			Return Me._Address
		End Get
		Set
			If (String.Equals(Me._Address, value) = false) Then
				Me.SendPropertyChanging
				Me._Address = value
				Me.SendPropertyChanged("Address")
			End If
		End Set
	End Property
	
	<Column(Storage:="_City", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)>  _
	Public Property City() As String
		Get
			Return Me._City
		End Get
		Set
			If (String.Equals(Me._City, value) = false) Then
				Me.SendPropertyChanging
				Me._City = value
				Me.SendPropertyChanged("City")
			End If
		End Set
	End Property
	
	<Column(Storage:="_State", DbType:="NChar(10) NOT NULL", CanBeNull:=False)>  _
	Public Property State() As String
		Get
			Return Me._State
		End Get
		Set
			If (String.Equals(Me._State, value) = false) Then
				Me.SendPropertyChanging
				Me._State = value
				Me.SendPropertyChanged("State")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Zip", DbType:="NChar(10) NOT NULL", CanBeNull:=False)>  _
	Public Property Zip() As String
		Get
			Return Me._Zip
		End Get
		Set
			If (String.Equals(Me._Zip, value) = false) Then
				Me.SendPropertyChanging
				Me._Zip = value
				Me.SendPropertyChanged("Zip")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Email", DbType:="NVarChar(50)")>  _
	Public Property Email() As String
		Get
			Return Me._Email
		End Get
		Set
			If (String.Equals(Me._Email, value) = false) Then
				Me.SendPropertyChanging
				Me._Email = value
				Me.SendPropertyChanged("Email")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Phone", DbType:="NVarChar(50)")>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
		Set
			If (String.Equals(Me._Phone, value) = false) Then
				Me.SendPropertyChanging
				Me._Phone = value
				Me.SendPropertyChanged("Phone")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Mobile", DbType:="NVarChar(50)")>  _
	Public Property Mobile() As String
		Get
			Return Me._Mobile
		End Get
		Set
			If (String.Equals(Me._Mobile, value) = false) Then
				Me.SendPropertyChanging
				Me._Mobile = value
				Me.SendPropertyChanged("Mobile")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CustomerNumber", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False, IsPrimaryKey:=true)>  _
	Public Property CustomerNumber() As String
		Get
			Return Me._CustomerNumber
		End Get
		Set
			If (String.Equals(Me._CustomerNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._CustomerNumber = value
				Me.SendPropertyChanged("CustomerNumber")
			End If
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, Customer_Info.emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
