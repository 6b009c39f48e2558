''' <summary>
''' Drives Form1 as a user does: fill its boxes, click its buttons, read its boxes. Each test takes
''' a COM port of its own, since the stand-in module on a port keeps its state for the whole run.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets a fresh form, shown here and
    ''' closed in Dispose.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' PerformClick raises Click only on a button that can be selected, which needs a visible
        ' form.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Box(ByVal name As String) As Control
        ' Searches nested containers too and takes the first match; a name with no match throws
        ' instead of returning Nothing.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Sub Click(ByVal name As String)
        CType(Box(name), Button).PerformClick()
    End Sub

    Private Sub WriteDo(ByVal hex As String)
        Box("txtDOWriteValue").Text = hex
        Click("btnWriteDo")
    End Sub

    Private Function LatchBoxes() As String()
        Return {Box("txtDiHighValue").Text, Box("txtDoHighValue").Text, Box("txtDiLowValue").Text, Box("txtDoLowValue").Text}
    End Function

    ''' <summary>Clicks a button while one of its boxes holds no number; the job fails but lets its port go.</summary>
    Private Sub AssertANonNumberLetsThePortGo(ByVal button As String, ByVal boxName As String, ByVal port As String)
        ' The entry is put back afterwards so the test's later clicks use the original value.
        Dim entry As String = Box(boxName).Text
        Box(boxName).Text = "x"
        Assert.Throws(Of FormatException)(Sub() Click(button))
        Box(boxName).Text = entry
        ' UART.Open refuses a port that still has a handle, so a nonzero handle shows the failed
        ' job closed its port.
        Dim hPort As IntPtr = UART.Open("COM" & port & ",9600")
        Assert.NotEqual(IntPtr.Zero, hPort)
        UART.Close(hPort)
    End Sub

    ''' <summary>Clicks a button, closes each message box that it shows and returns their texts.</summary>
    Private Function ClickAndCloseMessages(ByVal name As String) As List(Of String)
        Dim messages As New List(Of String)
        ' A message box blocks Click in its own modal loop; this Tick runs inside that loop on the
        ' UI thread and closes the box.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' Copied to a list because closing a form changes OpenForms
                                       ' during enumeration.
                                       For Each shown As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If shown IsNot form Then
                                               ' Mono's message box keeps its text in this field.
                                               messages.Add(CStr(shown.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(shown)))
                                               shown.Close()
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            Click(name)
        End Using
        Return messages
    End Function

    <Fact>
    Public Sub ReadShowsDioAndBothLatches()
        Box("cmbComPort").Text = "1"
        AssertANonNumberLetsThePortGo("btnRead", "txtAddress", "1")
        WriteDo("A5")
        WriteDo("0F")
        Click("btnRead")
        Assert.Equal({"F", "F"}, {Box("txtReadDIValue").Text, Box("txtReadDoValue").Text})
        ' A5 then 0F gives high latch A5 Or (0F And Not A5) = AF and low latch A5 And Not 0F = A0;
        ' the DI boxes show only the low digit.
        Assert.Equal({"F", "AF", "0", "A0"}, LatchBoxes())
    End Sub

    <Fact>
    Public Sub ClearResetsBothLatches()
        Box("cmbComPort").Text = "2"
        AssertANonNumberLetsThePortGo("btnClear", "txtAddress", "2")
        WriteDo("A5")
        WriteDo("0F")
        Click("btnClear")
        Assert.Equal({"0", "0", "0", "0"}, LatchBoxes())
        Click("btnRead")
        Assert.Equal({"0", "0", "0", "0"}, LatchBoxes())
        ' Clear zeroes only the latches, so the outputs keep 0F from the last write.
        Assert.Equal("F", Box("txtReadDoValue").Text)
    End Sub

    <Fact>
    Public Sub WriteDoSetsTheOutputsFromHex()
        Box("cmbComPort").Text = "3"
        AssertANonNumberLetsThePortGo("btnWriteDo", "txtDOWriteValue", "3")
        WriteDo("FF")
        Dim hPort As IntPtr = UART.Open("COM3,9600")
        Dim diValue, doValue As UInt32
        Assert.True(PAC_IO.ReadDIO(hPort, PAC_IO.PAC_REMOTE_IO(1), 8, 8, diValue, doValue))
        UART.Close(hPort)
        ' 255 shows that all eight bits of FF reached the outputs.
        Assert.Equal(255UI, doValue)
    End Sub

    <Fact>
    Public Sub EachJobReportsAModuleThatDoesNotAnswer()
        Box("cmbComPort").Text = "4"
        Box("txtAddress").Text = "02"
        ' Address 02 misses the module at address 1, so each call times out; 0x4 is the value of
        ' PAC_ERR_TIMEOUT.
        Dim timeout As String = "PAC_ERR_TIMEOUTError Code: 0x4"
        Assert.Equal({timeout}, ClickAndCloseMessages("btnClear"))
        Assert.Equal({"0", "0", "0", "0"}, LatchBoxes())
        ' Read reports three separate timeouts and leaves its value boxes at 0.
        Assert.Equal({timeout, timeout, timeout}, ClickAndCloseMessages("btnRead"))
        Assert.Equal({"0", "0"}, {Box("txtReadDIValue").Text, Box("txtReadDoValue").Text})
        Box("txtDOWriteValue").Text = "1"
        Assert.Equal({timeout}, ClickAndCloseMessages("btnWriteDo"))
    End Sub
End Class
