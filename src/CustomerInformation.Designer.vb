<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerInformation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim LastNameLabel As System.Windows.Forms.Label
        Dim CustomerNumberLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim MobileLabel As System.Windows.Forms.Label
        Dim PhoneLabel As System.Windows.Forms.Label
        Dim ZipLabel As System.Windows.Forms.Label
        Dim CityLabel As System.Windows.Forms.Label
        Dim AddressLabel As System.Windows.Forms.Label
        Dim FirstNameLabel As System.Windows.Forms.Label
        Me.Customer_InfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.saveButton = New System.Windows.Forms.Button
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FirstNameTextBox = New System.Windows.Forms.TextBox
        Me.LastNameTextBox = New System.Windows.Forms.TextBox
        Me.AddressTextBox = New System.Windows.Forms.TextBox
        Me.CityTextBox = New System.Windows.Forms.TextBox
        Me.ZipTextBox = New System.Windows.Forms.TextBox
        Me.EmailTextBox = New System.Windows.Forms.TextBox
        Me.PhoneTextBox = New System.Windows.Forms.TextBox
        Me.MobileTextBox = New System.Windows.Forms.TextBox
        Me.StateComboBox = New System.Windows.Forms.ComboBox
        Me.clearButton = New System.Windows.Forms.Button
        Me.StateLabel = New System.Windows.Forms.Label
        Me.StateTextBox = New System.Windows.Forms.TextBox
        Me.CustomerNumberTextBox = New System.Windows.Forms.TextBox
        Me.PreviousButton = New System.Windows.Forms.Button
        Me.NextButton = New System.Windows.Forms.Button
        Me.CustNumComboBox = New System.Windows.Forms.ComboBox
        Me.Edit = New System.Windows.Forms.Button
        Me.CustNumLabel = New System.Windows.Forms.Label
        FirstNameLabel = New System.Windows.Forms.Label
        LastNameLabel = New System.Windows.Forms.Label
        AddressLabel = New System.Windows.Forms.Label
        CityLabel = New System.Windows.Forms.Label
        ZipLabel = New System.Windows.Forms.Label
        EmailLabel = New System.Windows.Forms.Label
        PhoneLabel = New System.Windows.Forms.Label
        MobileLabel = New System.Windows.Forms.Label
        CustomerNumberLabel = New System.Windows.Forms.Label
        CType(Me.Customer_InfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirstNameLabel
        '
        FirstNameLabel.AutoSize = True
        FirstNameLabel.Location = New System.Drawing.Point(6, 16)
        FirstNameLabel.Name = "FirstNameLabel"
        FirstNameLabel.Size = New System.Drawing.Size(67, 13)
        FirstNameLabel.TabIndex = 81
        FirstNameLabel.Text = "* First Name:"
        '
        'LastNameLabel
        '
        LastNameLabel.AutoSize = True
        LastNameLabel.Location = New System.Drawing.Point(245, 16)
        LastNameLabel.Name = "LastNameLabel1"
        LastNameLabel.Size = New System.Drawing.Size(68, 13)
        LastNameLabel.TabIndex = 82
        LastNameLabel.Text = "* Last Name:"
        '
        'AddressLabel
        '
        AddressLabel.AutoSize = True
        AddressLabel.Location = New System.Drawing.Point(6, 60)
        AddressLabel.Name = "AddressLabel1"
        AddressLabel.Size = New System.Drawing.Size(55, 13)
        AddressLabel.TabIndex = 83
        AddressLabel.Text = "* Address:"
        '
        'CityLabel
        '
        CityLabel.AutoSize = True
        CityLabel.Location = New System.Drawing.Point(6, 98)
        CityLabel.Name = "CityLabel1"
        CityLabel.Size = New System.Drawing.Size(34, 13)
        CityLabel.TabIndex = 84
        CityLabel.Text = "* City:"
        '
        'ZipLabel
        '
        ZipLabel.AutoSize = True
        ZipLabel.Location = New System.Drawing.Point(355, 98)
        ZipLabel.Name = "ZipLabel1"
        ZipLabel.Size = New System.Drawing.Size(32, 13)
        ZipLabel.TabIndex = 86
        ZipLabel.Text = "* Zip:"
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.Location = New System.Drawing.Point(6, 138)
        EmailLabel.Name = "EmailLabel1"
        EmailLabel.Size = New System.Drawing.Size(35, 13)
        EmailLabel.TabIndex = 87
        EmailLabel.Text = "Email:"
        '
        'PhoneLabel
        '
        PhoneLabel.AutoSize = True
        PhoneLabel.Location = New System.Drawing.Point(245, 135)
        PhoneLabel.Name = "PhoneLabel1"
        PhoneLabel.Size = New System.Drawing.Size(41, 13)
        PhoneLabel.TabIndex = 88
        PhoneLabel.Text = "Phone:"
        '
        'MobileLabel
        '
        MobileLabel.AutoSize = True
        MobileLabel.Location = New System.Drawing.Point(6, 182)
        MobileLabel.Name = "MobileLabel1"
        MobileLabel.Size = New System.Drawing.Size(41, 13)
        MobileLabel.TabIndex = 89
        MobileLabel.Text = "Mobile:"
        '
        'CustomerNumberLabel
        '
        CustomerNumberLabel.AutoSize = True
        CustomerNumberLabel.Location = New System.Drawing.Point(93, 17)
        CustomerNumberLabel.Name = "CustomerNumberLabel1"
        CustomerNumberLabel.Size = New System.Drawing.Size(94, 13)
        CustomerNumberLabel.TabIndex = 90
        CustomerNumberLabel.Text = "Customer Number:"
        '
        'Customer_InfoBindingSource
        '
        Me.Customer_InfoBindingSource.DataSource = GetType(Customer_Info)
        '
        'saveButton
        '
        Me.saveButton.Location = New System.Drawing.Point(260, 177)
        Me.saveButton.Name = "saveButton"
        Me.saveButton.Size = New System.Drawing.Size(75, 23)
        Me.saveButton.TabIndex = 21
        Me.saveButton.Text = "Save / Exit"
        Me.saveButton.UseVisualStyleBackColor = True
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Location = New System.Drawing.Point(12, 12)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(75, 23)
        Me.BindingNavigatorAddNewItem.TabIndex = 22
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(FirstNameLabel)
        Me.GroupBox1.Controls.Add(Me.FirstNameTextBox)
        Me.GroupBox1.Controls.Add(LastNameLabel)
        Me.GroupBox1.Controls.Add(Me.LastNameTextBox)
        Me.GroupBox1.Controls.Add(AddressLabel)
        Me.GroupBox1.Controls.Add(Me.AddressTextBox)
        Me.GroupBox1.Controls.Add(CityLabel)
        Me.GroupBox1.Controls.Add(Me.CityTextBox)
        Me.GroupBox1.Controls.Add(ZipLabel)
        Me.GroupBox1.Controls.Add(Me.ZipTextBox)
        Me.GroupBox1.Controls.Add(EmailLabel)
        Me.GroupBox1.Controls.Add(Me.EmailTextBox)
        Me.GroupBox1.Controls.Add(PhoneLabel)
        Me.GroupBox1.Controls.Add(Me.PhoneTextBox)
        Me.GroupBox1.Controls.Add(MobileLabel)
        Me.GroupBox1.Controls.Add(Me.MobileTextBox)
        Me.GroupBox1.Controls.Add(Me.StateComboBox)
        Me.GroupBox1.Controls.Add(Me.clearButton)
        Me.GroupBox1.Controls.Add(Me.StateLabel)
        Me.GroupBox1.Controls.Add(Me.saveButton)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 210)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Information"
        '
        'FirstNameTextBox
        '
        Me.FirstNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "FirstName", True))
        Me.FirstNameTextBox.Location = New System.Drawing.Point(82, 13)
        Me.FirstNameTextBox.Name = "FirstNameTextBox"
        Me.FirstNameTextBox.Size = New System.Drawing.Size(138, 20)
        Me.FirstNameTextBox.TabIndex = 70
        '
        'LastNameTextBox
        '
        Me.LastNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "LastName", True))
        Me.LastNameTextBox.Location = New System.Drawing.Point(325, 13)
        Me.LastNameTextBox.Name = "LastNameTextBox"
        Me.LastNameTextBox.Size = New System.Drawing.Size(119, 20)
        Me.LastNameTextBox.TabIndex = 71
        '
        'AddressTextBox
        '
        Me.AddressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "Address", True))
        Me.AddressTextBox.Location = New System.Drawing.Point(82, 57)
        Me.AddressTextBox.Name = "AddressTextBox"
        Me.AddressTextBox.Size = New System.Drawing.Size(362, 20)
        Me.AddressTextBox.TabIndex = 72
        '
        'CityTextBox
        '
        Me.CityTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "City", True))
        Me.CityTextBox.Location = New System.Drawing.Point(82, 95)
        Me.CityTextBox.Name = "CityTextBox"
        Me.CityTextBox.Size = New System.Drawing.Size(138, 20)
        Me.CityTextBox.TabIndex = 73
        '
        'ZipTextBox
        '
        Me.ZipTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "Zip", True))
        Me.ZipTextBox.Location = New System.Drawing.Point(396, 95)
        Me.ZipTextBox.Name = "ZipTextBox"
        Me.ZipTextBox.Size = New System.Drawing.Size(48, 20)
        Me.ZipTextBox.TabIndex = 75
        '
        'EmailTextBox
        '
        Me.EmailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "Email", True))
        Me.EmailTextBox.Location = New System.Drawing.Point(82, 135)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(138, 20)
        Me.EmailTextBox.TabIndex = 76
        '
        'PhoneTextBox
        '
        Me.PhoneTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "Phone", True))
        Me.PhoneTextBox.Location = New System.Drawing.Point(295, 135)
        Me.PhoneTextBox.Name = "PhoneTextBox"
        Me.PhoneTextBox.Size = New System.Drawing.Size(149, 20)
        Me.PhoneTextBox.TabIndex = 77
        '
        'MobileTextBox
        '
        Me.MobileTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "Mobile", True))
        Me.MobileTextBox.Location = New System.Drawing.Point(82, 179)
        Me.MobileTextBox.Name = "MobileTextBox"
        Me.MobileTextBox.Size = New System.Drawing.Size(138, 20)
        Me.MobileTextBox.TabIndex = 78
        '
        'StateComboBox
        '
        Me.StateComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StateComboBox.FormattingEnabled = True
        Me.StateComboBox.Location = New System.Drawing.Point(295, 95)
        Me.StateComboBox.Name = "StateComboBox"
        Me.StateComboBox.Size = New System.Drawing.Size(54, 21)
        Me.StateComboBox.TabIndex = 74
        '
        'clearButton
        '
        Me.clearButton.Location = New System.Drawing.Point(358, 177)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.Size = New System.Drawing.Size(85, 23)
        Me.clearButton.TabIndex = 79
        Me.clearButton.Text = "Clear"
        Me.clearButton.UseVisualStyleBackColor = True
        '
        'StateLabel
        '
        Me.StateLabel.AutoSize = True
        Me.StateLabel.Location = New System.Drawing.Point(245, 98)
        Me.StateLabel.Name = "StateLabel"
        Me.StateLabel.Size = New System.Drawing.Size(42, 13)
        Me.StateLabel.TabIndex = 80
        Me.StateLabel.Text = "* State:"
        Me.StateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateTextBox
        '
        Me.StateTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "State", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.StateTextBox.Enabled = False
        Me.StateTextBox.Location = New System.Drawing.Point(443, 10)
        Me.StateTextBox.Name = "StateTextBox"
        Me.StateTextBox.Size = New System.Drawing.Size(29, 20)
        Me.StateTextBox.TabIndex = 85
        Me.StateTextBox.TabStop = False
        '
        'CustomerNumberTextBox
        '
        Me.CustomerNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "CustomerNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CustomerNumberTextBox.Enabled = False
        Me.CustomerNumberTextBox.Location = New System.Drawing.Point(191, -9)
        Me.CustomerNumberTextBox.Name = "CustomerNumberTextBox"
        Me.CustomerNumberTextBox.Size = New System.Drawing.Size(26, 20)
        Me.CustomerNumberTextBox.TabIndex = 91
        Me.CustomerNumberTextBox.TabStop = False
        '
        'PreviousButton
        '
        Me.PreviousButton.AutoSize = True
        Me.PreviousButton.Location = New System.Drawing.Point(372, 14)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(29, 23)
        Me.PreviousButton.TabIndex = 69
        Me.PreviousButton.Text = "<--"
        Me.PreviousButton.UseVisualStyleBackColor = True
        '
        'NextButton
        '
        Me.NextButton.AutoSize = True
        Me.NextButton.Location = New System.Drawing.Point(410, 12)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(31, 23)
        Me.NextButton.TabIndex = 68
        Me.NextButton.Text = "-->"
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'CustNumComboBox
        '
        Me.CustNumComboBox.DataSource = Me.Customer_InfoBindingSource
        Me.CustNumComboBox.DisplayMember = "CustomerNumber"
        Me.CustNumComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CustNumComboBox.FormattingEnabled = True
        Me.CustNumComboBox.Location = New System.Drawing.Point(236, 14)
        Me.CustNumComboBox.Name = "CustNumComboBox"
        Me.CustNumComboBox.Size = New System.Drawing.Size(64, 21)
        Me.CustNumComboBox.TabIndex = 91
        Me.CustNumComboBox.ValueMember = "CustomerNumber"
        '
        'Edit
        '
        Me.Edit.Location = New System.Drawing.Point(309, 14)
        Me.Edit.Name = "Edit"
        Me.Edit.Size = New System.Drawing.Size(43, 23)
        Me.Edit.TabIndex = 92
        Me.Edit.Text = "Edit"
        Me.Edit.UseVisualStyleBackColor = True
        '
        'CustNumLabel
        '
        Me.CustNumLabel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "CustomerNumber", True))
        Me.CustNumLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CustNumLabel.Location = New System.Drawing.Point(191, 14)
        Me.CustNumLabel.Name = "CustNumLabel"
        Me.CustNumLabel.Size = New System.Drawing.Size(39, 23)
        Me.CustNumLabel.TabIndex = 93
        Me.CustNumLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustomerInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 258)
        Me.Controls.Add(Me.CustNumLabel)
        Me.Controls.Add(Me.Edit)
        Me.Controls.Add(Me.CustNumComboBox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BindingNavigatorAddNewItem)
        Me.Controls.Add(CustomerNumberLabel)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.StateTextBox)
        Me.Controls.Add(Me.CustomerNumberTextBox)
        Me.Name = "CustomerInformation"
        Me.Text = "Customer Information"
        CType(Me.Customer_InfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Customer_InfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents saveButton As System.Windows.Forms.Button
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FirstNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LastNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ZipTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MobileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustomerNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents clearButton As System.Windows.Forms.Button
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents CustNumComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Edit As System.Windows.Forms.Button
    Friend WithEvents CustNumLabel As System.Windows.Forms.Label
End Class
