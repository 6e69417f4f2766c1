Option Strict On
Option Explicit On



<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="OrderAndProducts")>  _
Partial Public Class customerclassDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by every context built without its own mapping source, so the attribute mapping is
	''' read once rather than per instance.
	''' </summary>
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
  Public Sub New()
    ' Uses the connection string from application settings.
    MyBase.New(Global.OrderEntryAndInvoice.My.MySettings.Default.OrderAndProductsConnectionString, mappingSource)
    OnCreated
  End Sub
	
  Public Sub New(ByVal connection As String)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
	
  Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
	
  ''' <summary>
  ''' A mapping source passed here replaces the shared one for this context only.
  ''' </summary>
  Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
	
  Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
	
  Public ReadOnly Property Customer_Infos() As Global.System.Data.Linq.Table(Of Customer_Info)
    Get
      Return Me.GetTable(Of Customer_Info)
    End Get
  End Property
End Class
