' Stand-in for ConfigLoader, the GSM modem component the program drives, and for the modem itself;
' neither is in the files. The modem sits on the serial port that the ModemPort setting of the
' program's own config file names; on every other port no modem answers. It accepts what the
' program sets and sends there. It holds no messages or missed calls, as no network reaches it,
' so its lists are empty. The two setters whose meaning the code does not show keep their short
' names.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.IO.Ports

Friend NotInheritable Class ConfigLoader
    Implements IDisposable

#Region "Modem"

    Private Const ModelName As String = "GSM modem (stand-in)"

    Private Shared Function ModemPort() As String
        Dim setting As KeyValueConfigurationElement = ConfigurationManager.OpenExeConfiguration(GetType(ConfigLoader).Assembly.Location).AppSettings.Settings("ModemPort")
        If setting Is Nothing Then Return String.Empty
        Return setting.Value
    End Function

    Private Shared Function IsModemPort(ByVal port As String) As Boolean
        Dim modem As String = ModemPort()
        Return modem.Length > 0 AndAlso String.Equals(modem, port, StringComparison.OrdinalIgnoreCase)
    End Function

#End Region

#Region "Instance"

    Private m_sDevice As String = String.Empty
    Private m_sLogFile As String = String.Empty
    Private m_bLogging As Boolean
    Private m_iResult As Integer
    Private m_sLastError As String = String.Empty
    ' The messages (number, text, time) and missed calls the last reads gave.
    Private m_pRead As New List(Of String())
    Private m_pCalls As New List(Of String)
    Private m_pPending As String()

    ''' <summary>
    ''' Talks to the set device: true when the modem answers there, else the result tells why not.
    ''' </summary>
    Private Function Reach(ByVal request As String) As Boolean
        Log(m_sDevice & " < " & request)
        If IsModemPort(m_sDevice) Then
            m_iResult = 0
            m_sLastError = String.Empty
            Return True
        End If
        m_iResult = 1
        m_sLastError = "No modem answers on port '" & m_sDevice & "'."
        Log(m_sLastError)
        Return False
    End Function

    Private Sub Log(ByVal line As String)
        If m_bLogging AndAlso m_sLogFile.Length > 0 Then
            File.AppendAllText(m_sLogFile, Now.ToString(CultureInfo.InvariantCulture) & " " & line & Environment.NewLine)
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_pRead.Clear()
        m_pCalls.Clear()
        m_pPending = Nothing
    End Sub

#End Region

#Region "Settings"

    Public Sub SetDeviceName(ByVal value As String)
        m_sDevice = value
    End Sub

    Public Sub SetBaudRate(ByVal value As Integer)
    End Sub

    Public Sub SetDataBits(ByVal value As Integer)
    End Sub

    Public Sub SetParity(ByVal value As String)
    End Sub

    Public Sub SetStopBits(ByVal value As String)
    End Sub

    Public Sub SetFlowControl(ByVal value As Integer)
    End Sub

    Public Sub SetTimeout(ByVal value As Integer)
    End Sub

    Public Sub SetLogging(ByVal value As Boolean)
        m_bLogging = value
    End Sub

    Public Sub SetLogFile(ByVal value As String)
        m_sLogFile = value
    End Sub

    Public Sub SendInit(ByVal first As String, ByVal second As String, ByVal third As String)
    End Sub

    Public Sub SetRetryCount(ByVal value As Integer)
    End Sub

    Public Sub SetMaxRetries(ByVal value As Integer)
    End Sub

    Public Sub SetDefaultSender(ByVal value As String)
    End Sub

    Public Sub SetConnectionString(ByVal value As String)
    End Sub

    Public Sub SetDeliveryReport(ByVal value As Boolean)
    End Sub

    Public Sub SetCodingType(ByVal value As Integer)
    End Sub

    Public Sub SetConcatenate(ByVal value As Boolean)
    End Sub

    Public Sub os(ByVal value As Boolean)
    End Sub

    Public Sub ow(ByVal value As String)
    End Sub

#End Region

#Region "Commands"

    ''' <summary>
    ''' The system's serial ports and the modem's, from index 1; index 0 is left empty.
    ''' </summary>
    Public Function GetPortNames() As String()
        Dim ports As New List(Of String)
        ports.Add(Nothing)
        ports.AddRange(SerialPort.GetPortNames())
        Dim modem As String = ModemPort()
        If modem.Length > 0 AndAlso Not ports.Exists(Function(p) IsModemPort(p)) Then ports.Add(modem)
        Return ports.ToArray()
    End Function

    ''' <summary>
    ''' Asks the port for a modem: its port and name when one answers, else an empty string.
    ''' </summary>
    Public Function DetectModem(ByVal port As String, ByVal timeout As Integer) As String
        Dim device As String = m_sDevice
        m_sDevice = port
        Dim found As Boolean = Reach("ATI")
        m_sDevice = device
        If found Then Return port & " " & ModelName
        Return String.Empty
    End Function

    Public Sub Connect(ByVal value As String)
        Reach(value)
    End Sub

    Public Function AutoConnect() As Boolean
        Return Reach("AT")
    End Function

    Public Function GetResults() As Integer
        Return m_iResult
    End Function

    Public Function GetLastError() As String
        Return m_sLastError
    End Function

    ''' <summary>
    ''' A terminal command, ended by a carriage return or Ctrl+Z: the modem's acknowledgement.
    ''' </summary>
    Public Function SendCommand(ByVal command As String) As String
        Dim text As String = command.TrimEnd(ControlChars.Cr, ControlChars.Lf, ChrW(26)).Trim()
        If Not Reach(text) Then Return String.Empty
        Dim reply As String = "ERROR"
        If text.Equals("ATI", StringComparison.OrdinalIgnoreCase) Then
            reply = ModelName & ControlChars.CrLf & "OK"
        ElseIf text.StartsWith("AT", StringComparison.OrdinalIgnoreCase) Then
            reply = "OK"
        End If
        Log(m_sDevice & " > " & reply)
        Return reply
    End Function

    ''' <summary>
    ''' Chooses the message memory the modem reads.
    ''' </summary>
    Public Sub SelectMemory(ByVal value As String)
        Reach("memory " & value)
    End Sub

    Public Sub ImportSettings(ByVal file As String)
        Reach("settings " & file)
    End Sub

    ''' <summary>
    ''' Lists the messages held with the status asked (0 unread, 1 read, 4 all).
    ''' </summary>
    Public Sub ListMessages(ByVal mode As Integer)
        m_pRead.Clear()
        Reach("list " & mode)
    End Sub

    Public Function GetMessageCount() As Integer
        Return m_pRead.Count
    End Function

    Public Function GetMessageTime(ByVal index As Integer) As String
        Return m_pRead(index - 1)(2)
    End Function

    Public Function GetMessageNumber(ByVal index As Integer) As String
        Return m_pRead(index - 1)(0)
    End Function

    Public Function GetMessageText(ByVal index As Integer) As String
        Return m_pRead(index - 1)(1)
    End Function

    ''' <summary>
    ''' Deletes from the modem the messages the last list gave.
    ''' </summary>
    Public Sub DeleteListedMessages()
        Reach("delete")
    End Sub

    ''' <summary>
    ''' Reads the modem's list of missed calls.
    ''' </summary>
    Public Sub FlushStorage()
        m_pCalls.Clear()
        Reach("missed calls")
    End Sub

    Public Function CheckMissCall() As Integer
        Return m_pCalls.Count
    End Function

    Public Function GetNumber(ByVal index As Integer) As String
        Return m_pCalls(index - 1)
    End Function

    Public Sub SendMessage(ByVal text As String, ByVal number As String, ByVal flag As Boolean, ByVal report As Boolean)
        Reach("send " & number)
    End Sub

    ''' <summary>
    ''' Makes ready a message that SendPreparedMessage sends.
    ''' </summary>
    Public Sub PrepareMessage(ByVal number As String, ByVal text As String, ByVal suffix As String, ByVal flag As Boolean)
        m_pPending = New String() {number, text, suffix}
    End Sub

    Public Sub SendPreparedMessage()
        If m_pPending Is Nothing Then
            m_iResult = 2
            m_sLastError = "No message to send."
            Exit Sub
        End If
        Reach("send " & m_pPending(0))
        m_pPending = Nothing
    End Sub

#End Region

End Class
