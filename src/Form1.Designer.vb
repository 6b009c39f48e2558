<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.label18 = New System.Windows.Forms.Label
        Me.txtDoLowValue = New System.Windows.Forms.TextBox
        Me.txtTotalDoChannel = New System.Windows.Forms.TextBox
        Me.txtDoHighValue = New System.Windows.Forms.TextBox
        Me.panel3 = New System.Windows.Forms.Panel
        Me.label19 = New System.Windows.Forms.Label
        Me.label15 = New System.Windows.Forms.Label
        Me.label16 = New System.Windows.Forms.Label
        Me.txtTotalDiChannel = New System.Windows.Forms.TextBox
        Me.label2 = New System.Windows.Forms.Label
        Me.label14 = New System.Windows.Forms.Label
        Me.txtDOWriteValue = New System.Windows.Forms.TextBox
        Me.btnWriteDo = New System.Windows.Forms.Button
        Me.panel4 = New System.Windows.Forms.Panel
        Me.label17 = New System.Windows.Forms.Label
        Me.label13 = New System.Windows.Forms.Label
        Me.panel2 = New System.Windows.Forms.Panel
        Me.txtReadDoValue = New System.Windows.Forms.TextBox
        Me.label12 = New System.Windows.Forms.Label
        Me.label11 = New System.Windows.Forms.Label
        Me.txtDiLowValue = New System.Windows.Forms.TextBox
        Me.btnRead = New System.Windows.Forms.Button
        Me.txtDiHighValue = New System.Windows.Forms.TextBox
        Me.label6 = New System.Windows.Forms.Label
        Me.txtReadDIValue = New System.Windows.Forms.TextBox
        Me.label5 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.label10 = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.cmbComPort = New System.Windows.Forms.ComboBox
        Me.label1 = New System.Windows.Forms.Label
        Me.panel1 = New System.Windows.Forms.Panel
        Me.label8 = New System.Windows.Forms.Label
        Me.label7 = New System.Windows.Forms.Label
        Me.txtBaudRate = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.panel3.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'label18
        '
        Me.label18.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.label18.Location = New System.Drawing.Point(9, 7)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(427, 39)
        Me.label18.Text = "input your data and click 'Write DO' button to write data"
        '
        'txtDoLowValue
        '
        Me.txtDoLowValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtDoLowValue.Location = New System.Drawing.Point(512, 159)
        Me.txtDoLowValue.Name = "txtDoLowValue"
        Me.txtDoLowValue.Size = New System.Drawing.Size(80, 29)
        Me.txtDoLowValue.TabIndex = 43
        '
        'txtTotalDoChannel
        '
        Me.txtTotalDoChannel.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtTotalDoChannel.Location = New System.Drawing.Point(232, 127)
        Me.txtTotalDoChannel.Name = "txtTotalDoChannel"
        Me.txtTotalDoChannel.Size = New System.Drawing.Size(80, 29)
        Me.txtTotalDoChannel.TabIndex = 14
        Me.txtTotalDoChannel.Text = "8"
        '
        'txtDoHighValue
        '
        Me.txtDoHighValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtDoHighValue.Location = New System.Drawing.Point(512, 124)
        Me.txtDoHighValue.Name = "txtDoHighValue"
        Me.txtDoHighValue.Size = New System.Drawing.Size(80, 29)
        Me.txtDoHighValue.TabIndex = 42
        '
        'panel3
        '
        Me.panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.panel3.Controls.Add(Me.txtTotalDoChannel)
        Me.panel3.Controls.Add(Me.label19)
        Me.panel3.Controls.Add(Me.label15)
        Me.panel3.Controls.Add(Me.label16)
        Me.panel3.Controls.Add(Me.txtTotalDiChannel)
        Me.panel3.Controls.Add(Me.label2)
        Me.panel3.Location = New System.Drawing.Point(293, 11)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(327, 181)
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label19.Location = New System.Drawing.Point(8, 127)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(180, 29)
        Me.label19.Text = "Total DO Channels"
        '
        'label15
        '
        Me.label15.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label15.Location = New System.Drawing.Point(5, 2)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(68, 28)
        Me.label15.Text = "Step 2:"
        '
        'label16
        '
        Me.label16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.label16.Location = New System.Drawing.Point(79, 2)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(194, 56)
        Me.label16.Text = "Fill Total DI Channels and Total DO Channels"
        '
        'txtTotalDiChannel
        '
        Me.txtTotalDiChannel.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtTotalDiChannel.Location = New System.Drawing.Point(232, 73)
        Me.txtTotalDiChannel.Name = "txtTotalDiChannel"
        Me.txtTotalDiChannel.Size = New System.Drawing.Size(80, 29)
        Me.txtTotalDiChannel.TabIndex = 10
        Me.txtTotalDiChannel.Text = "4"
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label2.Location = New System.Drawing.Point(8, 73)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(159, 29)
        Me.label2.Text = "Total DI Channels"
        '
        'label14
        '
        Me.label14.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label14.Location = New System.Drawing.Point(273, 124)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(222, 29)
        Me.label14.Text = "DO high latch value"
        '
        'txtDOWriteValue
        '
        Me.txtDOWriteValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtDOWriteValue.Location = New System.Drawing.Point(199, 43)
        Me.txtDOWriteValue.Name = "txtDOWriteValue"
        Me.txtDOWriteValue.Size = New System.Drawing.Size(100, 29)
        Me.txtDOWriteValue.TabIndex = 33
        '
        'btnWriteDo
        '
        Me.btnWriteDo.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnWriteDo.Location = New System.Drawing.Point(314, 33)
        Me.btnWriteDo.Name = "btnWriteDo"
        Me.btnWriteDo.Size = New System.Drawing.Size(154, 40)
        Me.btnWriteDo.TabIndex = 35
        Me.btnWriteDo.Text = "Write DO(HEX)"
        '
        'panel4
        '
        Me.panel4.BackColor = System.Drawing.Color.Gray
        Me.panel4.Controls.Add(Me.txtDOWriteValue)
        Me.panel4.Controls.Add(Me.btnWriteDo)
        Me.panel4.Controls.Add(Me.label18)
        Me.panel4.Controls.Add(Me.label17)
        Me.panel4.Location = New System.Drawing.Point(13, 464)
        Me.panel4.Name = "panel4"
        Me.panel4.Size = New System.Drawing.Size(599, 91)
        '
        'label17
        '
        Me.label17.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label17.Location = New System.Drawing.Point(6, 46)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(173, 26)
        Me.label17.Text = "DO Value to write"
        '
        'label13
        '
        Me.label13.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label13.Location = New System.Drawing.Point(273, 159)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(215, 29)
        Me.label13.Text = "DO low latch value"
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.panel2.Controls.Add(Me.label13)
        Me.panel2.Controls.Add(Me.txtDoLowValue)
        Me.panel2.Controls.Add(Me.txtDoHighValue)
        Me.panel2.Controls.Add(Me.label14)
        Me.panel2.Controls.Add(Me.txtReadDoValue)
        Me.panel2.Controls.Add(Me.label12)
        Me.panel2.Controls.Add(Me.label11)
        Me.panel2.Controls.Add(Me.txtDiLowValue)
        Me.panel2.Controls.Add(Me.btnRead)
        Me.panel2.Controls.Add(Me.txtDiHighValue)
        Me.panel2.Controls.Add(Me.label6)
        Me.panel2.Controls.Add(Me.txtReadDIValue)
        Me.panel2.Controls.Add(Me.label5)
        Me.panel2.Controls.Add(Me.btnClear)
        Me.panel2.Controls.Add(Me.label10)
        Me.panel2.Controls.Add(Me.label9)
        Me.panel2.Location = New System.Drawing.Point(13, 198)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(599, 252)
        '
        'txtReadDoValue
        '
        Me.txtReadDoValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtReadDoValue.Location = New System.Drawing.Point(173, 139)
        Me.txtReadDoValue.Name = "txtReadDoValue"
        Me.txtReadDoValue.Size = New System.Drawing.Size(79, 29)
        Me.txtReadDoValue.TabIndex = 39
        '
        'label12
        '
        Me.label12.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label12.Location = New System.Drawing.Point(8, 139)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(159, 29)
        Me.label12.Text = "DO Value(HEX)"
        '
        'label11
        '
        Me.label11.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label11.Location = New System.Drawing.Point(273, 82)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(215, 29)
        Me.label11.Text = "DI low latch value"
        '
        'txtDiLowValue
        '
        Me.txtDiLowValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtDiLowValue.Location = New System.Drawing.Point(512, 82)
        Me.txtDiLowValue.Name = "txtDiLowValue"
        Me.txtDiLowValue.Size = New System.Drawing.Size(80, 29)
        Me.txtDiLowValue.TabIndex = 32
        '
        'btnRead
        '
        Me.btnRead.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnRead.Location = New System.Drawing.Point(8, 198)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(298, 38)
        Me.btnRead.TabIndex = 14
        Me.btnRead.Text = "Read DIO and Latch Value (HEX)"
        '
        'txtDiHighValue
        '
        Me.txtDiHighValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtDiHighValue.Location = New System.Drawing.Point(512, 47)
        Me.txtDiHighValue.Name = "txtDiHighValue"
        Me.txtDiHighValue.Size = New System.Drawing.Size(80, 29)
        Me.txtDiHighValue.TabIndex = 31
        '
        'label6
        '
        Me.label6.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label6.Location = New System.Drawing.Point(273, 47)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(222, 29)
        Me.label6.Text = "DI high latch value"
        '
        'txtReadDIValue
        '
        Me.txtReadDIValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtReadDIValue.Location = New System.Drawing.Point(173, 70)
        Me.txtReadDIValue.Name = "txtReadDIValue"
        Me.txtReadDIValue.Size = New System.Drawing.Size(79, 29)
        Me.txtReadDIValue.TabIndex = 28
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label5.Location = New System.Drawing.Point(8, 70)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(159, 29)
        Me.label5.Text = "DI Value(HEX)"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnClear.Location = New System.Drawing.Point(334, 198)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(236, 38)
        Me.btnClear.TabIndex = 21
        Me.btnClear.Text = "Clear DIO latch Value"
        '
        'label10
        '
        Me.label10.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label10.Location = New System.Drawing.Point(5, 2)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(68, 28)
        Me.label10.Text = "Step 3:"
        '
        'label9
        '
        Me.label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.label9.Location = New System.Drawing.Point(79, 2)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(409, 45)
        Me.label9.Text = "Click Read Button for Get DIO and latch Value, and Click Clear Button for clear l" & _
            "atch value"
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label4.Location = New System.Drawing.Point(8, 108)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(94, 29)
        Me.label4.Text = "Address"
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label3.Location = New System.Drawing.Point(8, 143)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(94, 29)
        Me.label3.Text = "Baud rate"
        '
        'cmbComPort
        '
        Me.cmbComPort.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.cmbComPort.Items.Add("0")
        Me.cmbComPort.Items.Add("1")
        Me.cmbComPort.Items.Add("2")
        Me.cmbComPort.Items.Add("3")
        Me.cmbComPort.Items.Add("4")
        Me.cmbComPort.Items.Add("5")
        Me.cmbComPort.Location = New System.Drawing.Point(138, 73)
        Me.cmbComPort.Name = "cmbComPort"
        Me.cmbComPort.Size = New System.Drawing.Size(130, 29)
        Me.cmbComPort.TabIndex = 7
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label1.Location = New System.Drawing.Point(8, 73)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(94, 29)
        Me.label1.Text = "Com port"
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.panel1.Controls.Add(Me.label8)
        Me.panel1.Controls.Add(Me.label7)
        Me.panel1.Controls.Add(Me.txtBaudRate)
        Me.panel1.Controls.Add(Me.txtAddress)
        Me.panel1.Controls.Add(Me.cmbComPort)
        Me.panel1.Controls.Add(Me.label4)
        Me.panel1.Controls.Add(Me.label3)
        Me.panel1.Controls.Add(Me.label1)
        Me.panel1.Location = New System.Drawing.Point(13, 11)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(274, 181)
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.label8.Location = New System.Drawing.Point(71, 11)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(211, 65)
        Me.label8.Text = "Select com port and input address, baud rate to open com port"
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label7.Location = New System.Drawing.Point(8, 11)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(73, 33)
        Me.label7.Text = "Step 1:"
        '
        'txtBaudRate
        '
        Me.txtBaudRate.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtBaudRate.Location = New System.Drawing.Point(137, 143)
        Me.txtBaudRate.Name = "txtBaudRate"
        Me.txtBaudRate.Size = New System.Drawing.Size(130, 29)
        Me.txtBaudRate.TabIndex = 9
        Me.txtBaudRate.Text = "9600"
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtAddress.Location = New System.Drawing.Point(137, 108)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(130, 29)
        Me.txtAddress.TabIndex = 8
        Me.txtAddress.Text = "01"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(632, 566)
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel4)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.panel1)
        Me.Name = "Form1"
        Me.Text = "7k_DIO_latch"
        Me.panel3.ResumeLayout(False)
        Me.panel4.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents label18 As System.Windows.Forms.Label
    Private WithEvents txtDoLowValue As System.Windows.Forms.TextBox
    Private WithEvents txtTotalDoChannel As System.Windows.Forms.TextBox
    Private WithEvents txtDoHighValue As System.Windows.Forms.TextBox
    Private WithEvents panel3 As System.Windows.Forms.Panel
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents label16 As System.Windows.Forms.Label
    Private WithEvents txtTotalDiChannel As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents txtDOWriteValue As System.Windows.Forms.TextBox
    Private WithEvents btnWriteDo As System.Windows.Forms.Button
    Private WithEvents panel4 As System.Windows.Forms.Panel
    Private WithEvents label17 As System.Windows.Forms.Label
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents panel2 As System.Windows.Forms.Panel
    Private WithEvents txtReadDoValue As System.Windows.Forms.TextBox
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents txtDiLowValue As System.Windows.Forms.TextBox
    Private WithEvents btnRead As System.Windows.Forms.Button
    Private WithEvents txtDiHighValue As System.Windows.Forms.TextBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents txtReadDIValue As System.Windows.Forms.TextBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents btnClear As System.Windows.Forms.Button
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents cmbComPort As System.Windows.Forms.ComboBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents txtBaudRate As System.Windows.Forms.TextBox
    Private WithEvents txtAddress As System.Windows.Forms.TextBox
End Class
