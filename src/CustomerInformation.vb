Imports System.Data.Linq.SqlClient
Imports System.Data.Linq

Public Class CustomerInformation
    ''' <summary>
    ''' This one data context serves the whole form and tracks every change that SubmitChanges later
    ''' writes.
    ''' </summary>
    Dim database As New customerclassDataContext
    'Method to fill the table with all values
    Private Sub FillAll()
        ' The numbers are text, so shorter ones sort first and MoveLast reaches the highest number.
        Customer_InfoBindingSource.DataSource = (From entry In database.Customer_Infos _
                                                Order By entry.CustomerNumber.Length, entry.CustomerNumber _
                                                Select entry)


    End Sub

    'Method to fill the table with values where the customer number is 2
    Private Sub findNumberTwo()
        ' The customer number is compared as the text "2", not as a number.
        Customer_InfoBindingSource.DataSource = (From entry In database.Customer_Infos _
                                            Where entry.CustomerNumber = "2" _
                                            Select entry)
    End Sub

    'When the form is loaded
    Private Sub CustomerInformation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Calls the fill all method to populate the tabel with all values from the databasee
        FillAll()

        'Array that holds all the states for the dropdown menu
        Dim states() As String = {"AK", _
                          "AL", "AR", "AZ", "CA", "CO", "CT", _
                          "DC", "DE", "FL", "GA", "HI", _
                          "IA", "ID", "IL", "IN", "KS", _
                          "KY", "LA", "MA", "MD", "ME", _
                          "MI", "MN", "MO", "MS", "MT", _
                          "NC", "ND", "NE", "NH", "NJ", _
                          "NM", "NV", "NY", "OH", "OK", _
                          "OR", "PA", "RI", "SC", "SD", _
                          "TN", "TX", "UT", "VA", "VT", "WA", _
                          "WI", "WV", "WY"}

        'Clear the state dropdown and then add all states ot the dropdown
        StateComboBox.Items.Clear()
        ' The dropdown keeps the order of this array, and lookups match against it by prefix.
        StateComboBox.Items.AddRange(states)

        'Set where to start in the dropdown
        StateComboBox.SelectedIndex = StateComboBox.FindString(StateTextBox.Text)

    End Sub

    'When the save button/exit is clicked
    Private Sub saveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveButton.Click
        'Checks to see if all required fields are filled
        Me.Validate()

        'Set the customer number for the new entry
        CustomerNumberTextBox.Text = CustNumLabel.Text
        'send the endedit command
        Customer_InfoBindingSource.EndEdit()
        CType(Customer_InfoBindingSource.List, ComponentModel.ICancelAddNew).EndNew(Customer_InfoBindingSource.Position)
        'save to the database
        database.SubmitChanges()

        'Refresh the datagridvew in the Order and Invoice table. Under Mono a replaced list keeps
        'the old position, which must not lie past the end of a shorter list.
        OrderEnteryAndInvoiceForm.Customer_InfoBindingSource.MoveFirst()
        OrderEnteryAndInvoiceForm.Customer_InfoBindingSource.DataSource = (From entry In database.Customer_Infos _
                                                          Order By entry.CustomerNumber.Length, entry.CustomerNumber _
                                                          Select entry)
        'Set focus to the newest record
        OrderEnteryAndInvoiceForm.Customer_InfoBindingSource.MoveLast()
    End Sub

    'Puts the state combo box to the same state as in the state text box
    Private Sub StateTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StateTextBox.TextChanged
        ' Setting Text here raises TextChanged again, but the second pass finds the text already
        ' upper case and changes nothing, so it stops.
        StateTextBox.Text = StateTextBox.Text.ToUpper
        ' FindString matches by prefix and ignores case; no match gives -1, which clears the
        ' selection.
        StateComboBox.SelectedIndex = StateComboBox.FindString(StateTextBox.Text)
    End Sub

    'Event to change what is in the state text when the state combo box is changed
    Private Sub StateComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StateComboBox.SelectedIndexChanged
        If StateComboBox.SelectedIndex <> -1 Then StateTextBox.Text = StateComboBox.SelectedItem.ToString
    End Sub

    'What happens when the add new item button is clicked
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click

        'ensures that the customer information table is filled with all values
        Customer_InfoBindingSource.DataSource = (From entry In database.Customer_Infos _
                                                 Order By entry.CustomerNumber.Length, entry.CustomerNumber _
                                                 Select entry)

        'Then the table is set to the highest customer number
        Customer_InfoBindingSource.MoveLast()
        Dim value As Integer


        'Increments the value of the customer number by one
        value = CInt(Val(CustomerNumberTextBox.Text) + 1)

        'Runs the add new entry command in the table
        Customer_InfoBindingSource.AddNew()
        Customer_InfoBindingSource.MoveLast()
        'sets the next customer number to be value, so it will start iterating with the table properly
        CustNumLabel.Text = CStr(value)
        ' This is set after AddNew so it lands on the new row; CustNumLabel keeps the number
        ' because saving copies it back into this box before EndEdit.
        CustomerNumberTextBox.Text = CStr(value)
        'Disables the cust num combo box if you're adding a new entry
        CustNumComboBox.Enabled = False
    End Sub

    'Updates what the next button does in the customer information
    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        Customer_InfoBindingSource.MoveNext()
    End Sub

    'Updates what the prevous button does in the customer information
    Private Sub PreviousButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousButton.Click
        Customer_InfoBindingSource.MovePrevious()
    End Sub

    'Updates what the delete button does in the customer info
    Private Sub clearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearButton.Click
        Customer_InfoBindingSource.RemoveCurrent()
    End Sub

    'Updates what the cust num combo box does
    Private Sub CustNumComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustNumComboBox.SelectedIndexChanged
        'code to change the dropdown box to the state in the text box
        StateComboBox.SelectedIndex = StateComboBox.FindString(StateTextBox.Text)
    End Sub

    'Updates the state of the click event for the edit button
    Private Sub Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit.Click
        'Enables the cutomer dropdown for edit
        CustNumComboBox.Enabled = True
    End Sub
End Class 'Ends the class
