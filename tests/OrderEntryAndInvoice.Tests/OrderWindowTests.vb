Imports System.Reflection

''' <summary>
''' Drives the main order window through its controls; each test starts with empty tables, so order
''' numbers begin at 1.
''' </summary>
Public Class OrderWindowTests
    Inherits FormsTest

    <Fact>
    Public Sub StartLoadsCustomersAndShowsTheNextOrderNumber()
        AddCustomer("2", "TX")
        AddCustomer("1", "CA")
        Dim main = StartProgram()
        ' Ten submits with no quantities still save orders 1 to 10, so after a restart the next
        ' number shown is 11.
        For order = 1 To 10
            main.SubmitButton.PerformClick()
        Next
        main.Close()

        main = StartProgram()

        Assert.Equal("1", main.CustomerNumberTextBox.Text)
        Assert.Equal(2, main.Customer_InfoBindingSource.Count)
        Assert.Equal("11", main.OrderLabel.Text)
        Assert.True(main.OrderInfoGroupBox.Enabled)
    End Sub

    <Fact>
    Public Sub StartWithoutCustomersOrOrdersShowsOrderOneAndKeepsOrderEntryDisabled()
        Dim main = StartProgram()

        Assert.Equal("1", main.OrderLabel.Text)
        Assert.False(main.OrderInfoGroupBox.Enabled)
    End Sub

    <Fact>
    Public Sub QuantitiesGiveLineTotalsSubtotalTaxShippingAndTotal()
        AddCustomer("1", "CA")
        Dim main = StartProgram()

        main.Product1QuantityTextBox.Text = "2"
        main.Product2QuantityTextBox.Text = "1"

        ' Worked: 2 × $6.25 = $12.50 and 1 × $5.00 give $17.50; 8% tax is $1.40 and shipping is
        ' $1.50, for a total of $20.40.
        Assert.Equal({"$12.50", "$5.00", "$0.00", "$17.50", "$1.40", "$1.50", "$20.40"},
                     {main.Product1TotalsLabel.Text, main.Product2TotalsLabel.Text, main.Product3TotalsLabel.Text,
                      main.subtotalResultLabel.Text, main.taxResultLabel.Text, main.shippingResultLabel.Text, main.totalResultLabel.Text})
    End Sub

    <Fact>
    Public Sub ShippingIsChargedUpToTwentyItemsAndNotAboveOrForAnEmptyOrder()
        AddCustomer("1", "CA")
        Dim main = StartProgram()

        ' Twenty items at $7.50 each still pay $1.50 shipping, twenty-one items pay none, and an
        ' empty order has neither shipping nor a total.
        main.Product3QuantityTextBox.Text = "20"
        Assert.Equal("$1.50", main.shippingResultLabel.Text)
        main.Product3QuantityTextBox.Text = "21"
        Assert.Equal("$0.00", main.shippingResultLabel.Text)
        main.Product3QuantityTextBox.Text = "0"
        Assert.Equal({"$0.00", "$0.00"}, {main.shippingResultLabel.Text, main.totalResultLabel.Text})
    End Sub

    <Fact>
    Public Sub TaxExemptYesDropsTheTaxAndNoBringsItBack()
        AddCustomer("1", "CA")
        Dim main = StartProgram()
        main.Product1QuantityTextBox.Text = "2"

        ' From $12.50: tax exempt gives 12.50 + 1.50 shipping = $14.00; not exempt adds 8% tax,
        ' $1.00, for $15.00.
        main.TaxYesRadioButton.Checked = True
        Assert.Equal({"$0.00", "$14.00"}, {main.taxResultLabel.Text, main.totalResultLabel.Text})
        main.TaxNoRadioButton.Checked = True
        Assert.Equal({"$1.00", "$15.00"}, {main.taxResultLabel.Text, main.totalResultLabel.Text})
    End Sub

    <Fact>
    Public Sub AKeyOtherThanADigitArrowEnterOrBackspaceIsRefusedAndTheBoxReset()
        AddCustomer("1", "CA")
        Dim main = StartProgram()
        ' KeyDown handlers are reached through the protected OnKeyDown, called here by reflection;
        ' MessageShownBy returns the message box text, or Nothing when no box appears.
        Dim press = Function(box As TextBox, key As Keys) MessageShownBy(
            Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(key)}))

        For Each box In {main.Product1QuantityTextBox, main.Product2QuantityTextBox, main.Product3QuantityTextBox}
            box.Text = "7x"
            Assert.Equal("Enter numbers only", press(box, Keys.A))
            ' After the refused key the box holds "7", with the trailing non-digit dropped.
            Assert.Equal("7", box.Text)
            For Each allowed In {Keys.D5, Keys.NumPad3, Keys.Left, Keys.Right, Keys.Enter, Keys.Back}
                Assert.Null(press(box, allowed))
            Next
        Next
    End Sub

    <Fact>
    Public Sub SubmitSavesEachOrderAndMovesToTheNextNumber()
        AddCustomer("1", "CA")
        Dim main = StartProgram()

        main.Product1QuantityTextBox.Text = "2"
        main.SubmitButton.PerformClick()
        main.Product3QuantityTextBox.Text = "3"
        ' 3 × $7.50 = $22.50, plus 8% tax of $1.80 and $1.50 shipping, gives $25.80.
        Assert.Equal("$25.80", main.totalResultLabel.Text)
        main.SubmitButton.PerformClick()

        ' The fields are order, Large, Medium, Small and customer: the first quantity box fills
        ' Large and the third fills Small.
        Assert.Equal({"1 2 0 0 1", "2 0 0 3 1"},
                     SavedOrders().Select(Function(o) String.Join(" ", o.OrderNumber, o.Large, o.Medium, o.Small, o.CustomerNumber)))
        Assert.Equal({"3", "", "", ""},
                     {main.OrderLabel.Text, main.Product1QuantityTextBox.Text, main.Product2QuantityTextBox.Text, main.Product3QuantityTextBox.Text})
    End Sub

    <Fact>
    Public Sub EditShowsASavedOrderAndSubmitSavesItsChanges()
        AddCustomer("1", "CA")
        Dim main = StartProgram()
        main.Product1QuantityTextBox.Text = "2"
        main.Product2QuantityTextBox.Text = "1"
        main.SubmitButton.PerformClick()
        main.Product3QuantityTextBox.Text = "3"
        main.SubmitButton.PerformClick()

        main.OrderEditButton.PerformClick()
        Assert.True(main.OrderComboBox.Enabled)
        ' Edit opens on order 1 with its saved quantities, and its total matches the $20.40 worked
        ' out above for 2 and 1.
        Assert.Equal({"1", "2", "1", "0", "$20.40"},
                     {main.OrderLabel.Text, main.Product1QuantityTextBox.Text, main.Product2QuantityTextBox.Text, main.Product3QuantityTextBox.Text, main.totalResultLabel.Text})
        main.OrderComboBox.SelectedIndex = 1
        Assert.Equal({"2", "3", "$25.80"}, {main.OrderLabel.Text, main.Product3QuantityTextBox.Text, main.totalResultLabel.Text})
        main.Product3QuantityTextBox.Text = "4"
        main.SubmitButton.PerformClick()

        ' Order 2 now holds 4 and no third row exists, so a submit after edit updates the order
        ' rather than inserting a new one.
        Assert.Equal({"1 2 1 0", "2 0 0 4"},
                     SavedOrders().Select(Function(o) String.Join(" ", o.OrderNumber, o.Large, o.Medium, o.Small)))
    End Sub

    <Fact>
    Public Sub InvoiceShowsItsMessage()
        Dim main = StartProgram()

        Assert.Equal("Suprise! There's nothing inputed yet. Please try again later.",
                     MessageShownBy(Sub() main.OrderInvoiceButton.PerformClick()))
    End Sub

    <Fact>
    Public Sub SelectCustomerWorksOutTheNextCustomerNumberAndOpensCustomerInformation()
        AddCustomer("9", "CA")
        AddCustomer("10", "TX")
        Dim main = StartProgram()

        main.CustomerNewButton.PerformClick()

        ' From 9 and 10 the next customer number is 11, so the numbers are compared as numbers,
        ' not as text.
        Assert.Equal("11", main.TextBox1.Text)
        Assert.True(Program.Forms.CustomerInformation.Visible)
    End Sub
End Class
