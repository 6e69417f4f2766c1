<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderEnteryAndInvoiceForm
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
        Me.components = New System.ComponentModel.Container()
        Dim CustomerNumberLabel As System.Windows.Forms.Label
        Me.OrderInvoiceButton = New System.Windows.Forms.Button()
        Me.OrderEditButton = New System.Windows.Forms.Button()
        Me.Customer_InfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OrderComboBox = New System.Windows.Forms.ComboBox()
        Me.OrderAndProductBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Product3CheckBox = New System.Windows.Forms.CheckBox()
        Me.OrderLabel = New System.Windows.Forms.Label()
        Me.OrderOptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.Product2TotalsLabel = New System.Windows.Forms.Label()
        Me.titleLabel = New System.Windows.Forms.Label()
        Me.typeLabel = New System.Windows.Forms.Label()
        Me.quantityLabel = New System.Windows.Forms.Label()
        Me.Product2CheckBox = New System.Windows.Forms.CheckBox()
        Me.priceLabel = New System.Windows.Forms.Label()
        Me.OrderInfoGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LargeTextBox = New System.Windows.Forms.TextBox()
        Me.MediumTextBox = New System.Windows.Forms.TextBox()
        Me.SmallTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Product1CheckBox = New System.Windows.Forms.CheckBox()
        Me.totalsLabel = New System.Windows.Forms.Label()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.Product1QuantityTextBox = New System.Windows.Forms.TextBox()
        Me.totalLabel = New System.Windows.Forms.Label()
        Me.Product2QuantityTextBox = New System.Windows.Forms.TextBox()
        Me.shippingLabel = New System.Windows.Forms.Label()
        Me.Product3QuantityTextBox = New System.Windows.Forms.TextBox()
        Me.taxLabel = New System.Windows.Forms.Label()
        Me.Product1PriceLabel = New System.Windows.Forms.Label()
        Me.subtotalLabel = New System.Windows.Forms.Label()
        Me.Product2PriceLabel = New System.Windows.Forms.Label()
        Me.totalResultLabel = New System.Windows.Forms.Label()
        Me.Product3PriceLabel = New System.Windows.Forms.Label()
        Me.shippingResultLabel = New System.Windows.Forms.Label()
        Me.Product1TotalsLabel = New System.Windows.Forms.Label()
        Me.taxResultLabel = New System.Windows.Forms.Label()
        Me.Product3TotalsLabel = New System.Windows.Forms.Label()
        Me.subtotalResultLabel = New System.Windows.Forms.Label()
        Me.TaxGroupBox = New System.Windows.Forms.GroupBox()
        Me.TaxNoRadioButton = New System.Windows.Forms.RadioButton()
        Me.TaxYesRadioButton = New System.Windows.Forms.RadioButton()
        Me.orderNumberLabel = New System.Windows.Forms.Label()
        Me.CustomerNumberTextBox = New System.Windows.Forms.TextBox()
        Me.OrderNumberTextBox = New System.Windows.Forms.TextBox()
        Me.CustomerNumberTextBox1 = New System.Windows.Forms.TextBox()
        Me.CustomerNewButton = New System.Windows.Forms.Button()
        Me.companyNameLabel = New System.Windows.Forms.Label()
        Me.CustomerGroupBox = New System.Windows.Forms.GroupBox()
        CustomerNumberLabel = New System.Windows.Forms.Label()
        CType(Me.Customer_InfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderAndProductBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OrderOptionsGroupBox.SuspendLayout()
        Me.OrderInfoGroupBox.SuspendLayout()
        Me.TaxGroupBox.SuspendLayout()
        Me.CustomerGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomerNumberLabel
        '
        CustomerNumberLabel.AutoSize = True
        CustomerNumberLabel.Location = New System.Drawing.Point(6, 238)
        CustomerNumberLabel.Name = "CustomerNumberLabel"
        CustomerNumberLabel.Size = New System.Drawing.Size(94, 13)
        CustomerNumberLabel.TabIndex = 57
        CustomerNumberLabel.Text = "Customer Number:"
        CustomerNumberLabel.Visible = False
        '
        'OrderInvoiceButton
        '
        Me.OrderInvoiceButton.Location = New System.Drawing.Point(51, 17)
        Me.OrderInvoiceButton.Name = "OrderInvoiceButton"
        Me.OrderInvoiceButton.Size = New System.Drawing.Size(56, 23)
        Me.OrderInvoiceButton.TabIndex = 14
        Me.OrderInvoiceButton.Text = "Invoice"
        Me.OrderInvoiceButton.UseVisualStyleBackColor = True
        '
        'OrderEditButton
        '
        Me.OrderEditButton.Location = New System.Drawing.Point(4, 17)
        Me.OrderEditButton.Name = "OrderEditButton"
        Me.OrderEditButton.Size = New System.Drawing.Size(41, 23)
        Me.OrderEditButton.TabIndex = 13
        Me.OrderEditButton.Text = "Edit"
        Me.OrderEditButton.UseVisualStyleBackColor = True
        '
        'Customer_InfoBindingSource
        '
        Me.Customer_InfoBindingSource.DataSource = GetType(Customer_Info)
        '
        'OrderComboBox
        '
        Me.OrderComboBox.DataSource = Me.OrderAndProductBindingSource
        Me.OrderComboBox.DisplayMember = "OrderNumber"
        Me.OrderComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OrderComboBox.Enabled = False
        Me.OrderComboBox.FormattingEnabled = True
        Me.OrderComboBox.Location = New System.Drawing.Point(177, 62)
        Me.OrderComboBox.Name = "OrderComboBox"
        Me.OrderComboBox.Size = New System.Drawing.Size(73, 21)
        Me.OrderComboBox.TabIndex = 50
        Me.OrderComboBox.TabStop = False
        Me.OrderComboBox.ValueMember = "OrderNumber"
        '
        'OrderAndProductBindingSource
        '
        Me.OrderAndProductBindingSource.DataSource = GetType(OrderAndProduct)
        '
        'Product3CheckBox
        '
        Me.Product3CheckBox.AutoSize = True
        Me.Product3CheckBox.Location = New System.Drawing.Point(10, 106)
        Me.Product3CheckBox.Name = "Product3CheckBox"
        Me.Product3CheckBox.Size = New System.Drawing.Size(51, 17)
        Me.Product3CheckBox.TabIndex = 40
        Me.Product3CheckBox.TabStop = False
        Me.Product3CheckBox.Text = "Small"
        Me.Product3CheckBox.UseVisualStyleBackColor = True
        '
        'OrderLabel
        '
        Me.OrderLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OrderLabel.Location = New System.Drawing.Point(112, 64)
        Me.OrderLabel.Name = "OrderLabel"
        Me.OrderLabel.Size = New System.Drawing.Size(43, 19)
        Me.OrderLabel.TabIndex = 52
        '
        'OrderOptionsGroupBox
        '
        Me.OrderOptionsGroupBox.Controls.Add(Me.OrderInvoiceButton)
        Me.OrderOptionsGroupBox.Controls.Add(Me.OrderEditButton)
        Me.OrderOptionsGroupBox.Location = New System.Drawing.Point(256, 43)
        Me.OrderOptionsGroupBox.Name = "OrderOptionsGroupBox"
        Me.OrderOptionsGroupBox.Size = New System.Drawing.Size(124, 46)
        Me.OrderOptionsGroupBox.TabIndex = 51
        Me.OrderOptionsGroupBox.TabStop = False
        Me.OrderOptionsGroupBox.Text = "Order Options"
        '
        'Product2TotalsLabel
        '
        Me.Product2TotalsLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Product2TotalsLabel.Location = New System.Drawing.Point(279, 76)
        Me.Product2TotalsLabel.Name = "Product2TotalsLabel"
        Me.Product2TotalsLabel.Size = New System.Drawing.Size(72, 19)
        Me.Product2TotalsLabel.TabIndex = 20
        Me.Product2TotalsLabel.Text = "$0.00"
        Me.Product2TotalsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'titleLabel
        '
        Me.titleLabel.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titleLabel.Location = New System.Drawing.Point(74, 11)
        Me.titleLabel.Name = "titleLabel"
        Me.titleLabel.Size = New System.Drawing.Size(256, 35)
        Me.titleLabel.TabIndex = 48
        Me.titleLabel.Text = "New Order"
        Me.titleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'typeLabel
        '
        Me.typeLabel.AutoSize = True
        Me.typeLabel.Location = New System.Drawing.Point(7, 16)
        Me.typeLabel.Name = "typeLabel"
        Me.typeLabel.Size = New System.Drawing.Size(34, 13)
        Me.typeLabel.TabIndex = 9
        Me.typeLabel.Text = "Type:"
        '
        'quantityLabel
        '
        Me.quantityLabel.AutoSize = True
        Me.quantityLabel.Location = New System.Drawing.Point(114, 16)
        Me.quantityLabel.Name = "quantityLabel"
        Me.quantityLabel.Size = New System.Drawing.Size(49, 13)
        Me.quantityLabel.TabIndex = 10
        Me.quantityLabel.Text = "Quantity:"
        '
        'Product2CheckBox
        '
        Me.Product2CheckBox.AutoSize = True
        Me.Product2CheckBox.Location = New System.Drawing.Point(10, 77)
        Me.Product2CheckBox.Name = "Product2CheckBox"
        Me.Product2CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.Product2CheckBox.TabIndex = 39
        Me.Product2CheckBox.TabStop = False
        Me.Product2CheckBox.Text = "Medium"
        Me.Product2CheckBox.UseVisualStyleBackColor = True
        '
        'priceLabel
        '
        Me.priceLabel.AutoSize = True
        Me.priceLabel.Location = New System.Drawing.Point(212, 16)
        Me.priceLabel.Name = "priceLabel"
        Me.priceLabel.Size = New System.Drawing.Size(34, 13)
        Me.priceLabel.TabIndex = 11
        Me.priceLabel.Text = "Price:"
        '
        'OrderInfoGroupBox
        '
        Me.OrderInfoGroupBox.Controls.Add(Me.Label1)
        Me.OrderInfoGroupBox.Controls.Add(CustomerNumberLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.LargeTextBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.MediumTextBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.SmallTextBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.TextBox1)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product2TotalsLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.typeLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product3CheckBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.quantityLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product2CheckBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.priceLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product1CheckBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.totalsLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.SubmitButton)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product1QuantityTextBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.totalLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product2QuantityTextBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.shippingLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product3QuantityTextBox)
        Me.OrderInfoGroupBox.Controls.Add(Me.taxLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product1PriceLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.subtotalLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product2PriceLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.totalResultLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product3PriceLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.shippingResultLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product1TotalsLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.taxResultLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.Product3TotalsLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.subtotalResultLabel)
        Me.OrderInfoGroupBox.Controls.Add(Me.TaxGroupBox)
        Me.OrderInfoGroupBox.Enabled = False
        Me.OrderInfoGroupBox.Location = New System.Drawing.Point(12, 131)
        Me.OrderInfoGroupBox.Name = "OrderInfoGroupBox"
        Me.OrderInfoGroupBox.Size = New System.Drawing.Size(376, 309)
        Me.OrderInfoGroupBox.TabIndex = 53
        Me.OrderInfoGroupBox.TabStop = False
        Me.OrderInfoGroupBox.Text = "Order Info"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 269)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "CurrentCust"
        Me.Label1.Visible = False
        '
        'LargeTextBox
        '
        Me.LargeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.OrderAndProductBindingSource, "Large", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LargeTextBox.Location = New System.Drawing.Point(391, 153)
        Me.LargeTextBox.Name = "LargeTextBox"
        Me.LargeTextBox.Size = New System.Drawing.Size(31, 20)
        Me.LargeTextBox.TabIndex = 60
        '
        'MediumTextBox
        '
        Me.MediumTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.OrderAndProductBindingSource, "Medium", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MediumTextBox.Location = New System.Drawing.Point(391, 179)
        Me.MediumTextBox.Name = "MediumTextBox"
        Me.MediumTextBox.Size = New System.Drawing.Size(31, 20)
        Me.MediumTextBox.TabIndex = 62
        '
        'SmallTextBox
        '
        Me.SmallTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.OrderAndProductBindingSource, "Small", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SmallTextBox.Location = New System.Drawing.Point(391, 211)
        Me.SmallTextBox.Name = "SmallTextBox"
        Me.SmallTextBox.Size = New System.Drawing.Size(31, 20)
        Me.SmallTextBox.TabIndex = 66
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(94, 266)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 57
        Me.TextBox1.Visible = False
        '
        'Product1CheckBox
        '
        Me.Product1CheckBox.AutoSize = True
        Me.Product1CheckBox.Location = New System.Drawing.Point(10, 48)
        Me.Product1CheckBox.Name = "Product1CheckBox"
        Me.Product1CheckBox.Size = New System.Drawing.Size(53, 17)
        Me.Product1CheckBox.TabIndex = 38
        Me.Product1CheckBox.TabStop = False
        Me.Product1CheckBox.Text = "Large"
        Me.Product1CheckBox.UseVisualStyleBackColor = True
        '
        'totalsLabel
        '
        Me.totalsLabel.AutoSize = True
        Me.totalsLabel.Location = New System.Drawing.Point(276, 16)
        Me.totalsLabel.Name = "totalsLabel"
        Me.totalsLabel.Size = New System.Drawing.Size(39, 13)
        Me.totalsLabel.TabIndex = 12
        Me.totalsLabel.Text = "Totals:"
        '
        'SubmitButton
        '
        Me.SubmitButton.Location = New System.Drawing.Point(279, 269)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(72, 23)
        Me.SubmitButton.TabIndex = 10
        Me.SubmitButton.Text = "Submit"
        Me.SubmitButton.UseVisualStyleBackColor = True
        '
        'Product1QuantityTextBox
        '
        Me.Product1QuantityTextBox.Location = New System.Drawing.Point(94, 46)
        Me.Product1QuantityTextBox.Name = "Product1QuantityTextBox"
        Me.Product1QuantityTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Product1QuantityTextBox.TabIndex = 5
        Me.Product1QuantityTextBox.Text = "0"
        Me.Product1QuantityTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'totalLabel
        '
        Me.totalLabel.AutoSize = True
        Me.totalLabel.Location = New System.Drawing.Point(212, 238)
        Me.totalLabel.Name = "totalLabel"
        Me.totalLabel.Size = New System.Drawing.Size(34, 13)
        Me.totalLabel.TabIndex = 29
        Me.totalLabel.Text = "Total:"
        '
        'Product2QuantityTextBox
        '
        Me.Product2QuantityTextBox.Location = New System.Drawing.Point(94, 72)
        Me.Product2QuantityTextBox.Name = "Product2QuantityTextBox"
        Me.Product2QuantityTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Product2QuantityTextBox.TabIndex = 6
        Me.Product2QuantityTextBox.Text = "0"
        Me.Product2QuantityTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'shippingLabel
        '
        Me.shippingLabel.AutoSize = True
        Me.shippingLabel.Location = New System.Drawing.Point(212, 210)
        Me.shippingLabel.Name = "shippingLabel"
        Me.shippingLabel.Size = New System.Drawing.Size(51, 13)
        Me.shippingLabel.TabIndex = 28
        Me.shippingLabel.Text = "Shipping:"
        '
        'Product3QuantityTextBox
        '
        Me.Product3QuantityTextBox.Location = New System.Drawing.Point(94, 96)
        Me.Product3QuantityTextBox.Name = "Product3QuantityTextBox"
        Me.Product3QuantityTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Product3QuantityTextBox.TabIndex = 7
        Me.Product3QuantityTextBox.Text = "0"
        Me.Product3QuantityTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'taxLabel
        '
        Me.taxLabel.AutoSize = True
        Me.taxLabel.Location = New System.Drawing.Point(212, 182)
        Me.taxLabel.Name = "taxLabel"
        Me.taxLabel.Size = New System.Drawing.Size(28, 13)
        Me.taxLabel.TabIndex = 27
        Me.taxLabel.Text = "Tax:"
        '
        'Product1PriceLabel
        '
        Me.Product1PriceLabel.AutoSize = True
        Me.Product1PriceLabel.Location = New System.Drawing.Point(212, 49)
        Me.Product1PriceLabel.Name = "Product1PriceLabel"
        Me.Product1PriceLabel.Size = New System.Drawing.Size(28, 13)
        Me.Product1PriceLabel.TabIndex = 16
        Me.Product1PriceLabel.Text = "6.25"
        '
        'subtotalLabel
        '
        Me.subtotalLabel.AutoSize = True
        Me.subtotalLabel.Location = New System.Drawing.Point(212, 153)
        Me.subtotalLabel.Name = "subtotalLabel"
        Me.subtotalLabel.Size = New System.Drawing.Size(49, 13)
        Me.subtotalLabel.TabIndex = 26
        Me.subtotalLabel.Text = "Subtotal:"
        '
        'Product2PriceLabel
        '
        Me.Product2PriceLabel.AutoSize = True
        Me.Product2PriceLabel.Location = New System.Drawing.Point(212, 78)
        Me.Product2PriceLabel.Name = "Product2PriceLabel"
        Me.Product2PriceLabel.Size = New System.Drawing.Size(28, 13)
        Me.Product2PriceLabel.TabIndex = 17
        Me.Product2PriceLabel.Text = "5.00"
        '
        'totalResultLabel
        '
        Me.totalResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totalResultLabel.Location = New System.Drawing.Point(279, 236)
        Me.totalResultLabel.Name = "totalResultLabel"
        Me.totalResultLabel.Size = New System.Drawing.Size(72, 19)
        Me.totalResultLabel.TabIndex = 25
        Me.totalResultLabel.Text = "$0.00"
        Me.totalResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Product3PriceLabel
        '
        Me.Product3PriceLabel.AutoSize = True
        Me.Product3PriceLabel.Location = New System.Drawing.Point(212, 107)
        Me.Product3PriceLabel.Name = "Product3PriceLabel"
        Me.Product3PriceLabel.Size = New System.Drawing.Size(28, 13)
        Me.Product3PriceLabel.TabIndex = 18
        Me.Product3PriceLabel.Text = "7.50"
        '
        'shippingResultLabel
        '
        Me.shippingResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.shippingResultLabel.Location = New System.Drawing.Point(279, 208)
        Me.shippingResultLabel.Name = "shippingResultLabel"
        Me.shippingResultLabel.Size = New System.Drawing.Size(72, 19)
        Me.shippingResultLabel.TabIndex = 24
        Me.shippingResultLabel.Text = "$0.00"
        Me.shippingResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Product1TotalsLabel
        '
        Me.Product1TotalsLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Product1TotalsLabel.Location = New System.Drawing.Point(279, 45)
        Me.Product1TotalsLabel.Name = "Product1TotalsLabel"
        Me.Product1TotalsLabel.Size = New System.Drawing.Size(72, 19)
        Me.Product1TotalsLabel.TabIndex = 19
        Me.Product1TotalsLabel.Text = "$0.00"
        Me.Product1TotalsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taxResultLabel
        '
        Me.taxResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.taxResultLabel.Location = New System.Drawing.Point(279, 180)
        Me.taxResultLabel.Name = "taxResultLabel"
        Me.taxResultLabel.Size = New System.Drawing.Size(72, 19)
        Me.taxResultLabel.TabIndex = 23
        Me.taxResultLabel.Text = "$0.00"
        Me.taxResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Product3TotalsLabel
        '
        Me.Product3TotalsLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Product3TotalsLabel.Location = New System.Drawing.Point(279, 105)
        Me.Product3TotalsLabel.Name = "Product3TotalsLabel"
        Me.Product3TotalsLabel.Size = New System.Drawing.Size(72, 19)
        Me.Product3TotalsLabel.TabIndex = 21
        Me.Product3TotalsLabel.Text = "$0.00"
        Me.Product3TotalsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'subtotalResultLabel
        '
        Me.subtotalResultLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.subtotalResultLabel.Location = New System.Drawing.Point(279, 151)
        Me.subtotalResultLabel.Name = "subtotalResultLabel"
        Me.subtotalResultLabel.Size = New System.Drawing.Size(72, 19)
        Me.subtotalResultLabel.TabIndex = 22
        Me.subtotalResultLabel.Text = "$0.00"
        Me.subtotalResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TaxGroupBox
        '
        Me.TaxGroupBox.Controls.Add(Me.TaxNoRadioButton)
        Me.TaxGroupBox.Controls.Add(Me.TaxYesRadioButton)
        Me.TaxGroupBox.Location = New System.Drawing.Point(100, 153)
        Me.TaxGroupBox.Name = "TaxGroupBox"
        Me.TaxGroupBox.Size = New System.Drawing.Size(106, 58)
        Me.TaxGroupBox.TabIndex = 8
        Me.TaxGroupBox.TabStop = False
        Me.TaxGroupBox.Text = "Tax Exempt?"
        '
        'TaxNoRadioButton
        '
        Me.TaxNoRadioButton.AutoSize = True
        Me.TaxNoRadioButton.Checked = True
        Me.TaxNoRadioButton.Location = New System.Drawing.Point(55, 22)
        Me.TaxNoRadioButton.Name = "TaxNoRadioButton"
        Me.TaxNoRadioButton.Size = New System.Drawing.Size(39, 17)
        Me.TaxNoRadioButton.TabIndex = 9
        Me.TaxNoRadioButton.TabStop = True
        Me.TaxNoRadioButton.Text = "No"
        Me.TaxNoRadioButton.UseVisualStyleBackColor = True
        '
        'TaxYesRadioButton
        '
        Me.TaxYesRadioButton.AutoSize = True
        Me.TaxYesRadioButton.Location = New System.Drawing.Point(6, 22)
        Me.TaxYesRadioButton.Name = "TaxYesRadioButton"
        Me.TaxYesRadioButton.Size = New System.Drawing.Size(43, 17)
        Me.TaxYesRadioButton.TabIndex = 41
        Me.TaxYesRadioButton.Text = "Yes"
        Me.TaxYesRadioButton.UseVisualStyleBackColor = True
        '
        'orderNumberLabel
        '
        Me.orderNumberLabel.Location = New System.Drawing.Point(19, 64)
        Me.orderNumberLabel.Name = "orderNumberLabel"
        Me.orderNumberLabel.Size = New System.Drawing.Size(87, 16)
        Me.orderNumberLabel.TabIndex = 49
        Me.orderNumberLabel.Text = "Order Number:"
        Me.orderNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CustomerNumberTextBox
        '
        Me.CustomerNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.Customer_InfoBindingSource, "CustomerNumber", True))
        Me.CustomerNumberTextBox.Location = New System.Drawing.Point(118, 100)
        Me.CustomerNumberTextBox.Name = "CustomerNumberTextBox"
        Me.CustomerNumberTextBox.Size = New System.Drawing.Size(33, 20)
        Me.CustomerNumberTextBox.TabIndex = 55
        '
        'OrderNumberTextBox
        '
        Me.OrderNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.OrderAndProductBindingSource, "OrderNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OrderNumberTextBox.Location = New System.Drawing.Point(344, 23)
        Me.OrderNumberTextBox.Name = "OrderNumberTextBox"
        Me.OrderNumberTextBox.Size = New System.Drawing.Size(44, 20)
        Me.OrderNumberTextBox.TabIndex = 64
        '
        'CustomerNumberTextBox1
        '
        Me.CustomerNumberTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.OrderAndProductBindingSource, "CustomerNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CustomerNumberTextBox1.Enabled = False
        Me.CustomerNumberTextBox1.Location = New System.Drawing.Point(22, 26)
        Me.CustomerNumberTextBox1.Name = "CustomerNumberTextBox1"
        Me.CustomerNumberTextBox1.Size = New System.Drawing.Size(32, 20)
        Me.CustomerNumberTextBox1.TabIndex = 68
        '
        'CustomerNewButton
        '
        Me.CustomerNewButton.Location = New System.Drawing.Point(6, 15)
        Me.CustomerNewButton.Name = "CustomerNewButton"
        Me.CustomerNewButton.Size = New System.Drawing.Size(101, 23)
        Me.CustomerNewButton.TabIndex = 4
        Me.CustomerNewButton.Text = "Select Customer"
        Me.CustomerNewButton.UseVisualStyleBackColor = True
        '
        'companyNameLabel
        '
        Me.companyNameLabel.AutoSize = True
        Me.companyNameLabel.Location = New System.Drawing.Point(19, 103)
        Me.companyNameLabel.Name = "companyNameLabel"
        Me.companyNameLabel.Size = New System.Drawing.Size(94, 13)
        Me.companyNameLabel.TabIndex = 67
        Me.companyNameLabel.Text = "Customer Number:"
        '
        'CustomerGroupBox
        '
        Me.CustomerGroupBox.Controls.Add(Me.CustomerNewButton)
        Me.CustomerGroupBox.Location = New System.Drawing.Point(256, 87)
        Me.CustomerGroupBox.Name = "CustomerGroupBox"
        Me.CustomerGroupBox.Size = New System.Drawing.Size(124, 44)
        Me.CustomerGroupBox.TabIndex = 66
        Me.CustomerGroupBox.TabStop = False
        Me.CustomerGroupBox.Text = "Customer Options"
        '
        'OrderEnteryAndInvoiceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 448)
        Me.Controls.Add(Me.CustomerNumberTextBox1)
        Me.Controls.Add(Me.companyNameLabel)
        Me.Controls.Add(Me.CustomerGroupBox)
        Me.Controls.Add(Me.CustomerNumberTextBox)
        Me.Controls.Add(Me.OrderComboBox)
        Me.Controls.Add(Me.OrderLabel)
        Me.Controls.Add(Me.OrderOptionsGroupBox)
        Me.Controls.Add(Me.titleLabel)
        Me.Controls.Add(Me.OrderNumberTextBox)
        Me.Controls.Add(Me.OrderInfoGroupBox)
        Me.Controls.Add(Me.orderNumberLabel)
        Me.Name = "OrderEnteryAndInvoiceForm"
        Me.Text = "OrderEntryAndInvoice"
        CType(Me.Customer_InfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderAndProductBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OrderOptionsGroupBox.ResumeLayout(False)
        Me.OrderInfoGroupBox.ResumeLayout(False)
        Me.OrderInfoGroupBox.PerformLayout()
        Me.TaxGroupBox.ResumeLayout(False)
        Me.TaxGroupBox.PerformLayout()
        Me.CustomerGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OrderInvoiceButton As System.Windows.Forms.Button
    Friend WithEvents OrderEditButton As System.Windows.Forms.Button
    Friend WithEvents OrderComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Product3CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents OrderLabel As System.Windows.Forms.Label
    Friend WithEvents OrderOptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Product2TotalsLabel As System.Windows.Forms.Label
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents typeLabel As System.Windows.Forms.Label
    Friend WithEvents quantityLabel As System.Windows.Forms.Label
    Friend WithEvents Product2CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents priceLabel As System.Windows.Forms.Label
    Friend WithEvents OrderInfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Product1CheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents totalsLabel As System.Windows.Forms.Label
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents Product1QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents totalLabel As System.Windows.Forms.Label
    Friend WithEvents Product2QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents shippingLabel As System.Windows.Forms.Label
    Friend WithEvents Product3QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents taxLabel As System.Windows.Forms.Label
    Friend WithEvents Product1PriceLabel As System.Windows.Forms.Label
    Friend WithEvents subtotalLabel As System.Windows.Forms.Label
    Friend WithEvents Product2PriceLabel As System.Windows.Forms.Label
    Friend WithEvents totalResultLabel As System.Windows.Forms.Label
    Friend WithEvents Product3PriceLabel As System.Windows.Forms.Label
    Friend WithEvents shippingResultLabel As System.Windows.Forms.Label
    Friend WithEvents Product1TotalsLabel As System.Windows.Forms.Label
    Friend WithEvents taxResultLabel As System.Windows.Forms.Label
    Friend WithEvents Product3TotalsLabel As System.Windows.Forms.Label
    Friend WithEvents subtotalResultLabel As System.Windows.Forms.Label
    Friend WithEvents TaxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TaxNoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TaxYesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents orderNumberLabel As System.Windows.Forms.Label
    Friend WithEvents Customer_InfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CustomerNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OrderAndProductBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LargeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MediumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SmallTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OrderNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CustomerNumberTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CustomerNewButton As System.Windows.Forms.Button
    Friend WithEvents companyNameLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerGroupBox As System.Windows.Forms.GroupBox

End Class
