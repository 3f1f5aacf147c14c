' Wraps one System.IO.Ports.SerialPort for opening with a packed settings string, reading what has
' arrived, writing text and releasing the port. Open must succeed before ReadAvailable or Write do
' anything useful. Like Open, both use On Error, so failures come back as return values rather
' than exceptions. Dispose releases the port once, guarded by _disposed.
Imports System.IO.Ports

#Region "Serial class"      '   Class: Serial

'-------------------------------------------
'||| Serial Class
'-------------------------------------------

Friend NotInheritable Class SerialPortClient
    Implements IDisposable

#Region "Private Member Variables"

    Private _port As SerialPort
    Private _disposed As Boolean

#End Region 'Private Member Variables

#Region "Constructor"

    Public Sub New()
        _disposed = False
        _port = New SerialPort()
    End Sub

#End Region 'End Constructor

#Region "Open Con"

    ''' <summary>
    ''' settings is split on a resolved separator into five fields in order: baud rate, parity, data
    ''' bits, stop bits and handshake. A parity, stop-bit or handshake field that matches no Case
    ''' leaves that property as it was. Any error, including fewer than five fields or a non-numeric
    ''' baud rate, jumps to Finish, and the function returns False, its default.
    ''' </summary>
    Public Function Open(ByVal portName As String, ByVal settings As String) As Boolean
        Dim parts() As String
        On Error GoTo Finish
        With _port
            ' Closing first lets PortName be reassigned, since SerialPort rejects a new port name
            ' while open.
            If .IsOpen Then .Close()
            .WriteBufferSize = 8192
            .ReadBufferSize = 8192
            .ReadTimeout = 0
            .WriteTimeout = 5000
            .PortName = portName
            parts = Split(settings, StringResolver.ResolveString(1411201458))
            .BaudRate = CInt(parts(0))
            Select Case parts(1)
                Case StringResolver.ResolveString(1411193216)
                    .Parity = Parity.Even
                Case StringResolver.ResolveString(1411193240)
                    .Parity = Parity.Odd
                Case StringResolver.ResolveString(1411193232)
                    .Parity = Parity.None
                Case StringResolver.ResolveString(1411193256)
                    .Parity = Parity.Mark
                Case StringResolver.ResolveString(1411193248)
                    .Parity = Parity.Space
            End Select
            .DataBits = CInt(parts(2))
            Select Case parts(3)
                Case StringResolver.ResolveString(1411193272)
                    .StopBits = StopBits.None
                Case StringResolver.ResolveString(1411193264)
                    .StopBits = StopBits.One
                Case StringResolver.ResolveString(1411193288)
                    .StopBits = StopBits.OnePointFive
                Case StringResolver.ResolveString(1411193282)
                    .StopBits = StopBits.Two
            End Select
            Select Case parts(4)
                Case StringResolver.ResolveString(1411193306)
                    .Handshake = Handshake.None
                Case StringResolver.ResolveString(1411193298)
                    .Handshake = Handshake.RequestToSend
                Case StringResolver.ResolveString(1411193322)
                    .Handshake = Handshake.XOnXOff
            End Select
            .Open()
            ' RTS is raised by hand only without handshaking. Under RequestToSend the port drives
            ' RTS itself, and SerialPort throws InvalidOperationException if RtsEnable is set.
            If .Handshake = Handshake.None Then
                .RtsEnable = True
            End If
            .DtrEnable = True
            ' Clears anything queued before the call, so reads start fresh.
            .DiscardInBuffer()
            .DiscardOutBuffer()
            Open = .IsOpen
        End With
Finish:
    End Function

#End Region 'End Open Con

#Region "Close Con"

    Public Function Close() As Boolean
        _port.Close()
        Return Not _port.IsOpen
    End Function

#End Region 'End Close Con

#Region "Public Function"

    ''' <summary>
    ''' ReadExisting returns at once with whatever is buffered; on any error, such as a closed port,
    ''' the empty string is returned.
    ''' </summary>
    Public Function ReadAvailable() As String
        Dim data As String = String.Empty
        On Error GoTo Finish
        data = _port.ReadExisting()
Finish:
        Return data
    End Function

    Public Function Write(ByVal data As String) As Integer
        On Error GoTo Finish
        ' Text over 8192 characters, the write buffer size set in Open, is sent through recursive
        ' calls in 8192-character slices. Mid is 1-based, so for 20000 characters start goes 1,
        ' 8193, 16385 and the last slice holds 3616 characters. Meanwhile remaining goes 20000,
        ' 11808, 3616, then -4576, and the loop ends.
        If data.Length > 8192 Then
            Dim remaining As Integer = data.Length
            Dim start As Integer = 1
            While remaining > 0
                Write(Mid(data, start, 8192))
                remaining = remaining - 8192
                start = start + 8192
            End While
            Exit Function
        End If
        _port.Write(data)
Finish:
        Return data.Length
    End Function

    Public Sub DiscardBuffers()
        _port.DiscardInBuffer()
        _port.DiscardOutBuffer()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ReleasePort(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region 'End Pubic Function

#Region "Private / Delegate Function"

    Protected Sub ReleasePort(ByVal disposing As Boolean)
        ' _disposed makes a second Dispose call skip the port.
        If Not _disposed Then
            _port.Dispose()
        End If
        _disposed = True
    End Sub

#End Region 'Private / Delegate Function

End Class

#End Region 'End Class Serial
