Imports System.Data.SqlClient

Public Class CustomerWindowTests
    Inherits FormsTest

    <Fact>
    Public Sub OpensWithAllCustomersByNumberAndTheStateList()
        ' The customers are added out of order, so seeing "1" first shows that the window orders
        ' customers by number rather than as they were inserted.
        AddCustomer("2", "TX")
        AddCustomer("1", "CA")

        Dim customer = OpenCustomerInformation()

        Assert.True(customer.Visible)
        Assert.Equal(2, customer.Customer_InfoBindingSource.Count)
        Assert.Equal("1", customer.CustomerNumberTextBox.Text)
        Assert.Equal(51, customer.StateComboBox.Items.Count)
        Assert.Equal("CA", customer.StateComboBox.Text)
        Assert.Contains("KY", customer.StateComboBox.Items.Cast(Of String))
        Assert.Contains("VT", customer.StateComboBox.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub AddNewShowsABlankCustomerWithTheNextNumber()
        ' With 9 and 10 saved, the next number must be 11; compared as text, "9" would be the
        ' largest and give 10 instead.
        AddCustomer("9", "CA")
        AddCustomer("10", "TX")
        Dim customer = OpenCustomerInformation()

        customer.BindingNavigatorAddNewItem.PerformClick()

        Assert.Equal("11", customer.CustNumLabel.Text)
        Assert.Equal("11", customer.CustomerNumberTextBox.Text)
        Assert.Equal("", customer.FirstNameTextBox.Text)
        Assert.False(customer.CustNumComboBox.Enabled)
    End Sub

    <Fact>
    Public Sub SaveWritesTheNewCustomerWithTheChosenStateAndEnablesOrders()
        Dim customer = OpenCustomerInformation()
        Dim main = Program.Forms.OrderEnteryAndInvoiceForm
        ' With no customer saved, order entry is expected to start disabled and to open once a
        ' customer is saved.
        Assert.False(main.OrderInfoGroupBox.Enabled)

        customer.BindingNavigatorAddNewItem.PerformClick()
        Type(customer.FirstNameTextBox, "Ann")
        Type(customer.LastNameTextBox, "Lee")
        Type(customer.AddressTextBox, "1 Main")
        Type(customer.CityTextBox, "Reno")
        Type(customer.ZipTextBox, "89501")
        customer.StateComboBox.SelectedItem = "NV"
        customer.saveButton.PerformClick()

        Dim saved = SavedCustomers().Single()
        Assert.Equal({"1", "Ann", "Lee", "1 Main", "Reno", "NV", "89501"},
                     {saved.CustomerNumber, saved.FirstName, saved.LastName, saved.Address, saved.City, saved.State, saved.Zip})
        Assert.Equal("1", main.CustomerNumberTextBox.Text)
        Assert.True(main.OrderInfoGroupBox.Enabled)
    End Sub

    <Fact>
    Public Sub SaveOfACustomerWithoutARequiredFieldIsRefusedAndWritesNothing()
        Dim customer = OpenCustomerInformation()
        customer.BindingNavigatorAddNewItem.PerformClick()
        Type(customer.LastNameTextBox, "Lee")
        Type(customer.AddressTextBox, "1 Main")
        Type(customer.CityTextBox, "Reno")
        Type(customer.ZipTextBox, "89501")

        Dim refusal = Assert.Throws(Of SqlException)(Sub() customer.saveButton.PerformClick())

        Assert.Equal(515, refusal.Number)
        Assert.Empty(SavedCustomers())
    End Sub

    <Fact>
    Public Sub EditSavesTheChosenCustomerUnderItsOwnNumber()
        AddCustomer("1", "CA")
        AddCustomer("2", "TX")
        Dim customer = OpenCustomerInformation()

        customer.Edit.PerformClick()
        customer.CustNumComboBox.SelectedIndex = 1
        Assert.Equal("2", customer.CustNumLabel.Text)
        Assert.Equal("TX", customer.StateComboBox.Text)
        Type(customer.CityTextBox, "Austin")
        customer.saveButton.PerformClick()

        ' Customer 1 keeps the City "City" from AddCustomer, so only customer 2 shows Austin, and
        ' the numbers 1 and 2 show that the edit updated the row rather than adding one.
        Assert.Equal({"City", "Austin"}, SavedCustomers().Select(Function(c) c.City))
        Assert.Equal({"1", "2"}, SavedCustomers().Select(Function(c) c.CustomerNumber))
    End Sub

    <Fact>
    Public Sub NextAndPreviousMoveThroughTheCustomers()
        AddCustomer("1", "CA")
        AddCustomer("2", "TX")
        ' The test expects "KT" in the state text box and a blank combo box for it, while "CA" and
        ' "TX" do appear in the combo box.
        AddCustomer("3", "KT")
        Dim customer = OpenCustomerInformation()

        customer.NextButton.PerformClick()
        Assert.Equal({"2", "2", "TX"}, {customer.CustomerNumberTextBox.Text, customer.CustNumLabel.Text, customer.StateComboBox.Text})
        customer.NextButton.PerformClick()
        Assert.Equal({"3", "KT", ""}, {customer.CustNumLabel.Text, customer.StateTextBox.Text, customer.StateComboBox.Text})
        customer.PreviousButton.PerformClick()
        customer.PreviousButton.PerformClick()
        Assert.Equal({"1", "1", "CA"}, {customer.CustomerNumberTextBox.Text, customer.CustNumLabel.Text, customer.StateComboBox.Text})
    End Sub

    <Fact>
    Public Sub ClearThenSaveDeletesTheShownCustomer()
        AddCustomer("1", "CA")
        AddCustomer("9", "TX")
        AddCustomer("10", "TX")
        Dim customer = OpenCustomerInformation()

        ' Clear then save removes the customer shown first, number 1, leaving 9 and 10; the main
        ' window is then expected to show 10.
        customer.clearButton.PerformClick()
        customer.saveButton.PerformClick()

        Assert.Equal({"9", "10"}, SavedCustomers().Select(Function(c) c.CustomerNumber))
        Assert.Equal("10", Program.Forms.OrderEnteryAndInvoiceForm.CustomerNumberTextBox.Text)
    End Sub
End Class
