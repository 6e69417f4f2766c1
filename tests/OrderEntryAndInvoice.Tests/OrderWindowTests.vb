Public Class OrderWindowTests
    Inherits FormsTest

    <Fact>
    Public Sub StartLoadsCustomersAndShowsTheNextOrderNumber()
        AddCustomer("2", "TX")
        AddCustomer("1", "CA")
        Dim main = StartProgram()
        main.Product1QuantityTextBox.Text = "1"
        main.SubmitButton.PerformClick()
        main.Close()

        main = StartProgram()

        Assert.Equal("1", main.CustomerNumberTextBox.Text)
        Assert.Equal(2, main.Customer_InfoBindingSource.Count)
        Assert.Equal("2", main.OrderLabel.Text)
        Assert.True(main.OrderInfoGroupBox.Enabled)
    End Sub
End Class
