Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in once, on a fresh data file, and points the program's setting
''' at it; each test then begins with empty tables and opens the program's own forms.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Shared Sub New()
        ' As the program's application framework does before its first form.
        Application.EnableVisualStyles()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "OrderEntryAndInvoice.Tests.sqlite")
        IO.File.Delete(file)
        SqlServerStandIn.StandIn.Start(14330, file, IO.Path.Combine(IO.Path.GetDirectoryName(GetType(FormsTest).Assembly.Location), "OrderAndProducts.sql"))
        Program.Settings("OrderAndProductsConnectionString") = "Data Source=127.0.0.1,14330;User ID=tests;Password=tests"
    End Sub

    Protected Sub New()
        Using customers As New customerclassDataContext, orders As New OrderClassDataContext
            customers.Customer_Infos.DeleteAllOnSubmit(customers.Customer_Infos)
            customers.SubmitChanges()
            orders.OrderAndProducts.DeleteAllOnSubmit(orders.OrderAndProducts)
            orders.SubmitChanges()
        End Using
    End Sub

    ''' <summary>The main window as the program starts it.</summary>
    Protected Shared Function StartProgram() As OrderEnteryAndInvoiceForm
        Program.Forms.OrderEnteryAndInvoiceForm.Show()
        Return Program.Forms.OrderEnteryAndInvoiceForm
    End Function

    ''' <summary>Customer Information as Select Customer opens it.</summary>
    Protected Shared Function OpenCustomerInformation() As CustomerInformation
        StartProgram().CustomerNewButton.PerformClick()
        Return Program.Forms.CustomerInformation
    End Function

    ''' <summary>Types into a box and leaves it, as a user does.</summary>
    Protected Shared Sub Type(box As TextBox, text As String)
        box.Select()
        box.Text = text
        box.Parent.SelectNextControl(box, True, True, True, True)
    End Sub

    Protected Shared Sub AddCustomer(number As String, state As String)
        Using customers As New customerclassDataContext
            customers.Customer_Infos.InsertOnSubmit(New Customer_Info With {.CustomerNumber = number, .State = state,
                .FirstName = "First" & number, .LastName = "Last" & number, .Address = "Street " & number, .City = "City", .Zip = "12345"})
            customers.SubmitChanges()
        End Using
    End Sub

    Protected Shared Function SavedCustomers() As List(Of Customer_Info)
        Return New customerclassDataContext().Customer_Infos.ToList().OrderBy(Function(c) CInt(c.CustomerNumber)).ToList()
    End Function

    Protected Shared Function SavedOrders() As List(Of OrderAndProduct)
        Return New OrderClassDataContext().OrderAndProducts.OrderBy(Function(o) o.OrderNumber).ToList()
    End Function

    ''' <summary>Does what shows a message box, answers it with OK and gives back its text.</summary>
    Protected Shared Function MessageShownBy(action As Action) As String
        Dim shown As String = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box Is Nothing Then Return
                    shown = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                    box.Close()
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Program.Forms.CustomerInformation = Nothing
        Program.Forms.OrderEnteryAndInvoiceForm = Nothing
    End Sub
End Class
