''' <summary>
''' Holds one log entry for DatabaseGateway.SaveEntry. No setter validates, and a timestamp never
''' set stays DateTime.MinValue.
''' </summary>
Friend NotInheritable Class LogEntry

#Region " Private Member Variable..."

    ''' <summary>
    ''' _id stays 0 until SetId is called, so an entry never given an id reads the same as one given
    ''' id 0.
    ''' </summary>
    Private _id As Integer
    ''' <summary>
    ''' _message stays Nothing until SetMessage is called, so GetMessage may return Nothing.
    ''' </summary>
    Private _message As String
    Private _timestamp As DateTime
    ''' <summary>
    ''' _severity also starts at 0, and SetSeverity stores any Integer exactly as given.
    ''' </summary>
    Private _severity As Integer
    Private _source As String

#End Region    ' Member Variable

#Region " Public Method and Properties..."

    Public Function GetId() As Integer
        Return _id
    End Function

    ''' <summary>
    ''' Each setter overwrites its field, so the last call before a read wins.
    ''' </summary>
    Public Sub SetId(ByVal value As Integer)
        _id = value
    End Sub

    Public Function GetMessage() As String
        Return _message
    End Function

    Public Sub SetMessage(ByVal value As String)
        _message = value
    End Sub

    Public Function GetTimestamp() As DateTime
        Return _timestamp
    End Function

    Public Sub SetTimestamp(ByVal value As DateTime)
        _timestamp = value
    End Sub

    Public Function GetSeverity() As Integer
        Return _severity
    End Function

    Public Sub SetSeverity(ByVal value As Integer)
        _severity = value
    End Sub

    ''' <summary>
    ''' Returns whatever SetSource last stored, or Nothing if SetSource was never called.
    ''' </summary>
    Public Function GetSource() As String
        Return _source
    End Function

    Public Sub SetSource(ByVal value As String)
        _source = value
    End Sub

#End Region    ' Public Methods and Properties

End Class
