Public Class OrderEnteryAndInvoiceForm
    'initializes database and creates new random object
    Private database As New customerclassDataContext
    Private databaseOrder As New OrderClassDataContext
    Private m_randomObject As New Random
    Private m_randomNumber As Integer

    'sets constants that is to be used in event handlers
    Private Const m_TAX As Decimal = 0.08
    ''' <summary>
    ''' These prices are also typed into Product1PriceLabel to Product3PriceLabel, so a price change
    ''' must be made in both places.
    ''' </summary>
    Private Const m_PRODUCT1 As Decimal = 6.25
    Private Const m_PRODUCT2 As Decimal = 5.0
    Private Const m_PRODUCT3 As Decimal = 7.5
    Private Const FREESHIPPING As Integer = 20

    Private Sub OrderEnteryAndInvoiceForm_Load(sender As System.Object, e As System.EventArgs) _
        Handles MyBase.Load

        'relates binding code to database and displays to Customer_InfoBindingSource
        Customer_InfoBindingSource.DataSource = From entry In database.Customer_Infos _
                                                Order By entry.CustomerNumber.Length, entry.CustomerNumber _
                                                Select entry

        ' The customer source is bound first so CustomerNumberTextBox fills and enables order
        ' entry.
        DisplayNewOrder()
    End Sub

    'displays a new order by increasing the ordernumber by 1 and displaying it in the form. 
    Private Sub DisplayNewOrder()

        OrderAndProductBindingSource.DataSource = From entry In databaseOrder.OrderAndProducts _
                                                    Order By entry.OrderNumber.Length, entry.OrderNumber _
                                                    Select entry

        ' MoveLast puts the bound OrderNumberTextBox on the highest order number, because the
        ' query sorts by OrderNumber, shorter numbers first. With no orders, Val("") gives 0, so
        ' the first order becomes 1.
        OrderAndProductBindingSource.MoveLast()

        Dim orderNumberDisplay As Integer

        'orderNumberDisplay will control the increasing number of the ordernumber.
        orderNumberDisplay = Val(OrderNumberTextBox.Text) + 1
        ' The next number must be read before AddNew. The current position then moves to the new
        ' blank row, whose number box is empty.
        OrderAndProductBindingSource.AddNew()
        OrderAndProductBindingSource.MoveLast()

        OrderLabel.Text = orderNumberDisplay
        ' Setting this box also fires OrderNumberTextBox_TextChanged, which copies the same value
        ' into OrderLabel.
        OrderNumberTextBox.Text = orderNumberDisplay
    End Sub

    'Auto Calculates the subtotal, tax, shipping and total
    Private Sub AutoCalcuate()

        'ship will represent the shipping cost
        Dim ship As Decimal = 1.5
        ' Val returns a Double, and assigning it to this Integer rounds it.
        Dim shippingResults As Integer

        'makes sure that there is somehting inputed that will be calculated
        If Product1CheckBox.Checked = False And Val(Product1QuantityTextBox.Text) <> 0 Then

        ElseIf Product2CheckBox.Checked = False And Val(Product2QuantityTextBox.Text) <> 0 Then

        ElseIf Product3CheckBox.Checked = False And Val(Product3QuantityTextBox.Text) <> 0 Then

        Else
            'initializes the subtotalResult which affects the rest of the code
            Dim subTotalResult As Decimal
            ' Example: 2 large and 1 medium gives 6.25*2 + 5.00 = 17.50. Tax adds 1.40 and
            ' shipping 1.50, for a total of 20.40.
            subTotalResult = m_PRODUCT1 * Val(Product1QuantityTextBox.Text) + m_PRODUCT2 * _
                            Val(Product2QuantityTextBox.Text) + _
                            m_PRODUCT3 * Val(Product3QuantityTextBox.Text)

            'Initializes TaxResult, but will make sure that if tax is exempt, the tax is not
            'added to the total
            Dim TaxResult As Decimal
            ' TaxNoRadioButton means "Tax Exempt? No", so tax is charged when it is checked.
            If TaxNoRadioButton.Checked = True Then
                TaxResult = subTotalResult * m_TAX
            Else
                TaxResult = 0
            End If

            'Asssigns the Labels in the form to their respective calculations, which was either
            'Assinged by the subtotalResult or it will be calculated separately
            Product1TotalsLabel.Text = String.Format("{0:C}", m_PRODUCT1 * Val(Product1QuantityTextBox.Text))
            Product2TotalsLabel.Text = String.Format("{0:C}", m_PRODUCT2 * Val(Product2QuantityTextBox.Text))
            Product3TotalsLabel.Text = String.Format("{0:C}", m_PRODUCT3 * Val(Product3QuantityTextBox.Text))
            subtotalResultLabel.Text = String.Format("{0:C}", subTotalResult)
            taxResultLabel.Text = String.Format("{0:C}", TaxResult)

            'shippingResults will make sure that if there are more than 20 objects in the order,
            'that there is no shipping charges. Otherwise it will charge shipping
            shippingResults = Val(Product1QuantityTextBox.Text) + Val(Product2QuantityTextBox.Text) + Val(Product3QuantityTextBox.Text)

            ' Shipping is free only above 20 items, so 21 or more. Exactly 20 items is charged
            ' 1.50. An empty order is also charged nothing.
            If shippingResults > FREESHIPPING Or shippingResults = 0 Then
                shippingResultLabel.Text = String.Format("{0:C}", 0)
                ship = 0
            Else
                shippingResultLabel.Text = String.Format("{0:C}", ship)
            End If

            'gives the totalResult Label the total of all the calculations
            totalResultLabel.Text = String.Format("{0:C}", subTotalResult + TaxResult + ship)

        End If

    End Sub

    Private Sub SubmitButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles SubmitButton.Click
        'Assigns the textbox to 0 if it is empty
        If Product1QuantityTextBox.Text = "" Then Product1QuantityTextBox.Text = "0"
        If Product2QuantityTextBox.Text = "" Then Product2QuantityTextBox.Text = "0"
        If Product3QuantityTextBox.Text = "" Then Product3QuantityTextBox.Text = "0"

        AutoCalcuate()
        ' The number is copied back from OrderLabel so the new row is saved with the number the
        ' user was shown.
        OrderNumberTextBox.Text = OrderLabel.Text

        'Connects the customer number to the order in the Bindingsource database
        CustomerNumberTextBox1.Text = CustomerNumberTextBox.Text
        LargeTextBox.Text = Product1QuantityTextBox.Text
        MediumTextBox.Text = Product2QuantityTextBox.Text
        SmallTextBox.Text = Product3QuantityTextBox.Text
        ' These bound boxes write into the current row as they change, and SubmitChanges then
        ' writes that row; EndNew hands a new row to its table.
        Me.Validate()
        OrderAndProductBindingSource.EndEdit()
        CType(OrderAndProductBindingSource.List, ComponentModel.ICancelAddNew).EndNew(OrderAndProductBindingSource.Position)
        databaseOrder.SubmitChanges()

        'Initiates DisplayNewOrder subprogram, so that we can ensure that the previous
        'inputs are still being shown in the databasebindingsource and also creating a
        'a new field for the new data
        DisplayNewOrder()

        'Clears the products so that when a new order is inputed, everything for a new
        'order will be reset.
        Product1QuantityTextBox.Text = ""
        Product2QuantityTextBox.Text = ""
        Product3QuantityTextBox.Text = ""
    End Sub

    Private Sub CustomerNewButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles CustomerNewButton.Click

        Dim openCustomerForm As New CustomerInformation
        Dim selected As Integer
        Dim addNew As Boolean = True

        Customer_InfoBindingSource.DataSource = From entry In database.Customer_Infos _
                                                Order By entry.CustomerNumber.Length, entry.CustomerNumber _
                                                Select entry

        Customer_InfoBindingSource.MoveLast()
        ' MoveLast on the list sorted by CustomerNumber gives the highest number. One more than
        ' that is the next free number, or 1 when there are no customers.
        selected = 1 + Val(CustomerNumberTextBox.Text)

        TextBox1.Text = selected

        ' This shows the project's default CustomerInformation instance, not the one created
        ' above.
        My.Forms.CustomerInformation.Show()

    End Sub

    Private Sub OrderInvoiceButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles OrderInvoiceButton.Click
        MessageBox.Show("Suprise! There's nothing inputed yet. Please try again later.")
    End Sub

    Private Sub Product1QuantityTextBox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles Product1QuantityTextBox.KeyDown

        'Makes sure that there is no invalid inputs. There must be ints or the arrow, backspace or enter key
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
                Exit Select
            Case Keys.NumPad0 To Keys.NumPad9
                Exit Select

            Case Keys.Left, Keys.Right
                Exit Select
            Case Keys.Enter, Keys.Back
                Exit Select
            Case Else
                MessageBox.Show("Enter numbers only", "Invalid Input", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.SuppressKeyPress = True
                ' Val keeps only the leading digits, for example "12x" becomes 12.
                Product1QuantityTextBox.Text = Val(Product1QuantityTextBox.Text)
        End Select
    End Sub

    Private Sub Product2QuantityTextBox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles Product2QuantityTextBox.KeyDown

        'Makes sure that there is no invalid inputs. There must be ints or the arrow, backspace or enter key
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
                Exit Select
            Case Keys.NumPad0 To Keys.NumPad9
                Exit Select

            Case Keys.Left, Keys.Right
                Exit Select
            Case Keys.Enter, Keys.Back
                Exit Select
            Case Else
                MessageBox.Show("Enter numbers only", "Invalid Input", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.SuppressKeyPress = True
                Product2QuantityTextBox.Text = Val(Product2QuantityTextBox.Text)
        End Select
    End Sub

    Private Sub Product3QuantityTextBox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) _
        Handles Product3QuantityTextBox.KeyDown

        'Makes sure that there is no invalid inputs. There must be ints or the arrow, backspace or enter key
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
                Exit Select
            Case Keys.NumPad0 To Keys.NumPad9
                Exit Select

            Case Keys.Left, Keys.Right
                Exit Select
            Case Keys.Enter, Keys.Back
                Exit Select
            Case Else
                MessageBox.Show("Enter numbers only", "Invalid Input", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.SuppressKeyPress = True
                Product3QuantityTextBox.Text = Val(Product3QuantityTextBox.Text)
        End Select
    End Sub

    Private Sub Product1QuantityTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles Product1QuantityTextBox.TextChanged
        'if text is 0, there is no object ordered, but if the text is not zero, it
        'means that we are ordering this product. So we will automatically 
        'check the check box. This is for calculation purposes.
        If Val(Product1QuantityTextBox.Text) <> 0 Then
            Product1CheckBox.Checked = True
        Else : Product1CheckBox.Checked = False
        End If

        'Makes sure that the information are automaticall calculated
        AutoCalcuate()
    End Sub

    Private Sub Product2QuantityTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
            Handles Product2QuantityTextBox.TextChanged

        'if text is 0, there is no object ordered, but if the text is not zero, it
        'means that we are ordering this product. So we will automatically 
        'check the check box. This is for calculation purposes.
        If Val(Product2QuantityTextBox.Text) <> 0 Then
            Product2CheckBox.Checked = True
        Else : Product2CheckBox.Checked = False
        End If

        'Makes sure that the information are automaticall calculated
        AutoCalcuate()
    End Sub

    Private Sub Product3QuantityTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles Product3QuantityTextBox.TextChanged

        'if text is 0, there is no object ordered, but if the text is not zero, it
        'means that we are ordering this product. So we will automatically 
        'check the check box. This is for calculation purposes.
        If Val(Product3QuantityTextBox.Text) <> 0 Then
            Product3CheckBox.Checked = True
        Else : Product3CheckBox.Checked = False
        End If

        'Makes sure that the information are automaticall calculated
        AutoCalcuate()
    End Sub

    ''' <summary>
    ''' Switching the radio buttons fires CheckedChanged on both, so the totals are recalculated
    ''' twice.
    ''' </summary>
    Private Sub TaxNoRadioButton_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles TaxNoRadioButton.CheckedChanged
        AutoCalcuate()
    End Sub


    Private Sub TaxYesRadioButton_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles TaxYesRadioButton.CheckedChanged
        AutoCalcuate()
    End Sub

    Private Sub OrderEditButton_Click(sender As System.Object, e As System.EventArgs) _
        Handles OrderEditButton.Click

        OrderComboBox.Enabled = True
        ' The list is sorted by OrderNumber, so MoveFirst shows the lowest order.
        OrderAndProductBindingSource.MoveFirst()

    End Sub

    Private Sub OrderNumberTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles OrderNumberTextBox.TextChanged
        OrderLabel.Text = OrderNumberTextBox.Text
    End Sub

    Private Sub CustomerNumberTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles CustomerNumberTextBox.TextChanged
        If CustomerNumberTextBox.Text <> "" Then
            ' Order entry stays disabled until the bound customer box shows a customer.
            OrderInfoGroupBox.Enabled = True
        Else : OrderInfoGroupBox.Enabled = False
        End If
    End Sub

    Private Sub LargeTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles LargeTextBox.TextChanged

        ' This box is bound to the current row's Large field. Copying it into the quantity box
        ' fires that box's TextChanged, which updates the checkbox and recalculates.
        Product1QuantityTextBox.Text = Val(LargeTextBox.Text)
    End Sub

    Private Sub MediumTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles MediumTextBox.TextChanged
        Product2QuantityTextBox.Text = Val(MediumTextBox.Text)
    End Sub

    Private Sub SmallTextBox_TextChanged(sender As System.Object, e As System.EventArgs) _
        Handles SmallTextBox.TextChanged
        Product3QuantityTextBox.Text = Val(SmallTextBox.Text)
    End Sub

End Class
