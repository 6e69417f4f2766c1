' Maps rows of the dbo.OrderAndProducts table to objects through LINQ to SQL attribute mapping,
' with one string property per column backed by the private field named in that column's Storage
' setting. Each setter compares the old and new values and, only when they differ, raises
' PropertyChanging before storing the value and PropertyChanged after it. A change tracker
' listening to these events therefore sees the entity before it is overwritten. OrderNumber is the
' primary key, and it and CustomerNumber are mapped as non-nullable.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.OrderAndProducts")> _
Public Class OrderAndProduct
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    ''' <summary>
    ''' A single shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so listeners learn that something is changing but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _OrderNumber As String

    Private _Large As String

    Private _Medium As String

    Private _Small As String

    Private _CustomerNumber As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage directs LINQ to SQL to the field, so loading rows fills _OrderNumber directly and
    ''' skips this setter and its events.
    ''' </summary>
    <Column(Storage:="_OrderNumber", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property OrderNumber() As String
        Get
            Return Me._OrderNumber
        End Get
        Set(ByVal value As String)
            ' String.Equals counts two Nothing values as equal, so assigning Nothing to a field
            ' that is already Nothing raises no events.
            If (String.Equals(Me._OrderNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._OrderNumber = value
                Me.SendPropertyChanged("OrderNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-width, so SQL Server pads shorter values with trailing spaces when it
    ''' stores them.
    ''' </summary>
    <Column(Storage:="_Large", DbType:="NChar(10)")> _
    Public Property Large() As String
        Get
            Return Me._Large
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Large, value) = False) Then
                Me.SendPropertyChanging()
                Me._Large = value
                Me.SendPropertyChanged("Large")
            End If
        End Set
    End Property

    <Column(Storage:="_Medium", DbType:="NChar(10)")> _
    Public Property Medium() As String
        Get
            Return Me._Medium
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Medium, value) = False) Then
                Me.SendPropertyChanging()
                Me._Medium = value
                Me.SendPropertyChanged("Medium")
            End If
        End Set
    End Property

    <Column(Storage:="_Small", DbType:="NChar(10)")> _
    Public Property Small() As String
        Get
            Return Me._Small
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Small, value) = False) Then
                Me.SendPropertyChanging()
                Me._Small = value
                Me.SendPropertyChanged("Small")
            End If
        End Set
    End Property

    <Column(Storage:="_CustomerNumber", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property CustomerNumber() As String
        Get
            Return Me._CustomerNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CustomerNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._CustomerNumber = value
                Me.SendPropertyChanged("CustomerNumber")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate VB generates for the event; it stays
        ' Nothing until a handler subscribes, so nothing is raised without listeners.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each setter passes its own name as a literal string, so renaming a property without changing
    ''' that string would tell listeners about the wrong member.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
