' Stand-in for the PACNET library and the remote DIO module on the serial line, neither of which
' can be had here. Only the members that Form1 calls. Each COM port has one module, kept for the
' life of the process; it answers at address 1 and 9600 baud, and its DI lines follow its DO lines.

Public Enum ErrCode As UInteger
    PAC_ERR_SUCCESS = 0
    PAC_ERR_INVALID_COMPORT
    PAC_ERR_INVALID_BAUDRATE
    PAC_ERR_PORT_NOT_OPEN
    PAC_ERR_TIMEOUT
    PAC_ERR_PORT_IN_USE
End Enum

Public Class ErrHandling
    Private Shared LastError As ErrCode

    ''' <summary>The code of the last call that failed.</summary>
    Public Shared Function GetLastError() As UInt32
        Return LastError
    End Function

    Friend Shared Sub Fail(ByVal code As ErrCode)
        LastError = code
    End Sub
End Class

Public Class UART
    Friend Class Port
        Public Number As Integer
        Public BaudRate As Integer
    End Class

    Friend Shared ReadOnly OpenPorts As New Dictionary(Of IntPtr, Port)
    Private Shared lastHandle As Integer = 0

    ''' <summary>Opens a connection such as "COM1,9600"; returns IntPtr.Zero when it names no port or baud rate,
    ''' or when the port is still open, as a serial port takes one handle at a time.</summary>
    Public Shared Function Open(ByVal connection As String) As IntPtr
        Dim parts As String() = connection.Split(","c)
        Dim opened As New Port
        If Not parts(0).StartsWith("COM") OrElse Not Integer.TryParse(parts(0).Substring(3), opened.Number) Then
            ErrHandling.Fail(ErrCode.PAC_ERR_INVALID_COMPORT)
            Return IntPtr.Zero
        End If
        If parts.Length < 2 OrElse Not Integer.TryParse(parts(1), opened.BaudRate) Then
            ErrHandling.Fail(ErrCode.PAC_ERR_INVALID_BAUDRATE)
            Return IntPtr.Zero
        End If
        If OpenPorts.Values.Any(Function(p) p.Number = opened.Number) Then
            ErrHandling.Fail(ErrCode.PAC_ERR_PORT_IN_USE)
            Return IntPtr.Zero
        End If
        lastHandle += 1
        OpenPorts.Add(New IntPtr(lastHandle), opened)
        Return New IntPtr(lastHandle)
    End Function

    Public Shared Sub Close(ByVal hPort As IntPtr)
        OpenPorts.Remove(hPort)
    End Sub
End Class

Public Class PAC_IO
    Private Const RemoteSlot As Integer = &H1000

    ''' <summary>The slot that names the remote module at this address on the line.</summary>
    Public Shared Function PAC_REMOTE_IO(ByVal address As Integer) As Integer
        Return RemoteSlot + address
    End Function

    Public Shared Function ReadDIO(ByVal hPort As IntPtr, ByVal slot As Integer, ByVal diTotalCh As Integer, ByVal doTotalCh As Integer, ByRef diValue As UInt32, ByRef doValue As UInt32) As Boolean
        Dim m As DioModule = Answering(hPort, slot)
        If m Is Nothing Then Return False
        diValue = m.Outputs And Mask(diTotalCh)
        doValue = m.Outputs And Mask(doTotalCh)
        Return True
    End Function

    ''' <summary>latchType 0 reads the low latch, 1 the high latch.</summary>
    Public Shared Function ReadDIOLatch(ByVal hPort As IntPtr, ByVal slot As Integer, ByVal diTotalCh As Integer, ByVal doTotalCh As Integer, ByVal latchType As Integer, ByRef diLatch As UInt32, ByRef doLatch As UInt32) As Boolean
        Dim m As DioModule = Answering(hPort, slot)
        If m Is Nothing Then Return False
        Dim latch As UInt32 = If(latchType = 1, m.HighLatch, m.LowLatch)
        diLatch = latch And Mask(diTotalCh)
        doLatch = latch And Mask(doTotalCh)
        Return True
    End Function

    Public Shared Function ClearDIOLatch(ByVal hPort As IntPtr, ByVal slot As Integer) As Boolean
        Dim m As DioModule = Answering(hPort, slot)
        If m Is Nothing Then Return False
        m.HighLatch = 0
        m.LowLatch = 0
        Return True
    End Function

    ''' <summary>Sets the outputs to value masked to doTotalCh channels, latching each channel that rises or falls.</summary>
    Public Shared Function WriteDO(ByVal hPort As IntPtr, ByVal slot As Integer, ByVal doTotalCh As Integer, ByVal value As UInt32) As Boolean
        Dim m As DioModule = Answering(hPort, slot)
        If m Is Nothing Then Return False
        Dim outputs As UInt32 = value And Mask(doTotalCh)
        m.HighLatch = m.HighLatch Or (outputs And Not m.Outputs)
        m.LowLatch = m.LowLatch Or (m.Outputs And Not outputs)
        m.Outputs = outputs
        Return True
    End Function

    Private Shared Function Mask(ByVal totalCh As Integer) As UInt32
        If totalCh >= 32 Then Return UInt32.MaxValue
        Return (1UI << totalCh) - 1UI
    End Function

    ''' <summary>The module that answers this call, or Nothing with the last error set.</summary>
    Private Shared Function Answering(ByVal hPort As IntPtr, ByVal slot As Integer) As DioModule
        Dim port As UART.Port = Nothing
        If Not UART.OpenPorts.TryGetValue(hPort, port) Then
            ErrHandling.Fail(ErrCode.PAC_ERR_PORT_NOT_OPEN)
            Return Nothing
        End If
        If slot - RemoteSlot <> DioModule.Address OrElse port.BaudRate <> DioModule.BaudRate Then
            ErrHandling.Fail(ErrCode.PAC_ERR_TIMEOUT)
            Return Nothing
        End If
        Return DioModule.OnPort(port.Number)
    End Function
End Class

''' <summary>The stand-in module on one COM port; its DI lines are wired to its DO lines.</summary>
Friend Class DioModule
    Public Const Address As Integer = 1
    Public Const BaudRate As Integer = 9600
    Private Shared ReadOnly Modules As New Dictionary(Of Integer, DioModule)

    Public Outputs As UInt32
    Public HighLatch As UInt32
    Public LowLatch As UInt32

    Public Shared Function OnPort(ByVal number As Integer) As DioModule
        If Not Modules.ContainsKey(number) Then Modules.Add(number, New DioModule)
        Return Modules(number)
    End Function
End Class
