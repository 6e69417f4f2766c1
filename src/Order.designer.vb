Option Strict On
Option Explicit On



<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="OrderAndProducts")>  _
Partial Public Class OrderClassDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
  Public Sub New()
    ' Uses the connection string from application settings.
    MyBase.New(Global.OrderEntryAndInvoice.My.MySettings.Default.OrderAndProductsConnectionString, mappingSource)
  End Sub
	
  Public ReadOnly Property OrderAndProducts() As Global.System.Data.Linq.Table(Of OrderAndProduct)
    Get
      Return Me.GetTable(Of OrderAndProduct)
    End Get
  End Property
End Class
