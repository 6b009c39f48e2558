' Each button click runs one DI/DO operation on a remote I/O module over a serial port and shows
' the result on the form. Every handler builds the port string from the combo box and baud rate
' text, opens the port, calls the PACNET function and closes the port in a Finally block. Values
' read from the module are shown as hexadecimal text, and the DO value typed in to be written is
' also read as hex. When a call returns False, the library's last error code is shown in a message
' box, and the handler then goes on with its remaining steps.
Imports PACNET
Imports PACNET.PAC_IO

Public Class Form1

    ''' <summary>
    ''' The handle is shared by all three handlers, but each click opens its own port and closes it
    ''' before returning, so no open handle is kept between clicks.
    ''' </summary>
    Dim hPort As IntPtr
    Dim DIValue As UInt32
    Dim DIHighLatchValue As UInt32
    Dim DILowLatchValue As UInt32
    Dim DOValue As UInt32
    Dim DOHighLatchValue As UInt32
    Dim DOLowLatchValue As UInt32
    Dim intDiTotalCh As Int32
    Dim intDoTotalCh As Int32

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        'read DI/DO function
        intDiTotalCh = Convert.ToInt16(txtTotalDiChannel.Text)
        intDoTotalCh = Convert.ToInt16(txtTotalDoChannel.Text)
        'open com port
        hPort = UART.Open("COM" & cmbComPort.Text & "," & txtBaudRate.Text)
        ' The Try/Finally closes the port even if the address or a later parse throws.
        Try
            'read DIO value
            DIValue = 0
            DOValue = 0
            ' The outputs are zeroed first so that values left from an earlier click are not
            ' reused; after a failure the message box appears and the text boxes are still
            ' updated.
            If ReadDIO(hPort, PAC_REMOTE_IO(Convert.ToInt32(txtAddress.Text)), intDiTotalCh, intDoTotalCh, DIValue, DOValue) = False Then
                Dim uiErrCode As UInt32
                uiErrCode = ErrHandling.GetLastError()

                ' The message gives the ErrCode enum name followed by the raw code in hex.
                MessageBox.Show(CType(uiErrCode, ErrCode).ToString() & "Error Code: 0x" & uiErrCode.ToString("X"))
            End If


            txtReadDIValue.Text = DIValue.ToString("X")
            txtReadDoValue.Text = DOValue.ToString("X")

            'read Low DIO/DO latch value  and Get Low Latch Value
            DILowLatchValue = 0
            DOLowLatchValue = 0
            'read DIO latch
            If ReadDIOLatch(hPort, PAC_REMOTE_IO(Convert.ToInt32(txtAddress.Text)), intDiTotalCh, intDoTotalCh, 0, DILowLatchValue, DOLowLatchValue) = False Then
                Dim uiErrCode As UInt32
                uiErrCode = ErrHandling.GetLastError()
                MessageBox.Show(CType(uiErrCode, ErrCode).ToString() & "Error Code: 0x" & uiErrCode.ToString("X"))
            End If


            txtDiLowValue.Text = DILowLatchValue.ToString("X")
            txtDoLowValue.Text = DOLowLatchValue.ToString("X")


            'read High DIO/DO latch value  and Get High Latch Value
            DIHighLatchValue = 0
            DOHighLatchValue = 0
            'read DIO latch
            If ReadDIOLatch(hPort, PAC_REMOTE_IO(Convert.ToInt32(txtAddress.Text)), intDiTotalCh, intDoTotalCh, 1, DIHighLatchValue, DOHighLatchValue) = False Then
                Dim uiErrCode As UInt32
                uiErrCode = ErrHandling.GetLastError()
                MessageBox.Show(CType(uiErrCode, ErrCode).ToString() & "Error Code: 0x" & uiErrCode.ToString("X"))
            End If

            txtDiHighValue.Text = DIHighLatchValue.ToString("X")
            txtDoHighValue.Text = DOHighLatchValue.ToString("X")

        Finally
            'close com port
            UART.Close(hPort)
        End Try

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'reset DIO latch value
        'open com port
        hPort = UART.Open("COM" & cmbComPort.Text & "," & txtBaudRate.Text)

        Try
            If ClearDIOLatch(hPort, PAC_REMOTE_IO(Convert.ToInt32(txtAddress.Text))) = False Then
                Dim uiErrCode As UInt32
                uiErrCode = ErrHandling.GetLastError()
                MessageBox.Show(CType(uiErrCode, ErrCode).ToString() & "Error Code: 0x" & uiErrCode.ToString("X"))
            End If
            ' All four latch boxes are reset to "0" even when ClearDIOLatch reports failure.
            txtDiLowValue.Text = "0"
            txtDiHighValue.Text = "0"
            txtDoHighValue.Text = "0"
            txtDoLowValue.Text = "0"
        Finally
            'close com port
            UART.Close(hPort)
        End Try
    End Sub

    Private Sub btnWriteDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteDo.Click
        'write DO 

        'open com port
        hPort = UART.Open("COM" & cmbComPort.Text & "," & txtBaudRate.Text)
        Try
            ' The write value is parsed as base 16, so "FF" becomes 255; here the DO channel count
            ' is converted straight to Int32.
            If WriteDO(hPort, PAC_REMOTE_IO(Convert.ToInt32(txtAddress.Text)), Convert.ToInt32(txtTotalDoChannel.Text), Convert.ToUInt32(txtDOWriteValue.Text, 16)) = False Then
                Dim uiErrCode As UInt32
                uiErrCode = ErrHandling.GetLastError()
                MessageBox.Show(CType(uiErrCode, ErrCode).ToString() & "Error Code: 0x" & uiErrCode.ToString("X"))
            End If

        Finally
            'close com port
            UART.Close(hPort)
        End Try
    End Sub
End Class
