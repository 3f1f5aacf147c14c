''' <summary>
''' Carries one profile's nineteen values in private fields with plain Get/Set pairs and no
''' validation. ProfileStore splits them across two writes. WriteProfile sends sixteen of them in a
''' fixed order, and WriteMeta sends the remaining label, tag and summary, so each field reaches the
''' database through exactly one of those methods. Saving a changed profile therefore needs
''' WriteProfile, WriteMeta or both, depending on which fields changed.
''' </summary>
Friend NotInheritable Class ProfileRecord

#Region " Private Member Variable..."

    Private _key As Integer
    Private _level As Integer
    Private _alert As Boolean
    Private _deliveryReport As Boolean
    Private _concatenate As Boolean
    Private _count As Integer
    ''' <summary>
    ''' _code and _owner are sent as VarWChar with a declared size of 50.
    ''' </summary>
    Private _code As String
    ''' <summary>
    ''' _label, _tag and _summary go out only through WriteMeta, declared at 255, 50 and 50
    ''' characters.
    ''' </summary>
    Private _label As String
    Private _tag As String
    Private _summary As String
    ''' <summary>
    ''' _active and _archived can also be changed in storage by ProfileStore.WriteFlag. That method
    ''' takes a bare Boolean and never reads or updates this record, so an instance can disagree
    ''' with the stored flag afterwards.
    ''' </summary>
    Private _active As Boolean
    Private _rank As Integer
    Private _enabled As Boolean
    ''' <summary>
    ''' Its length sizes the WriteProfile parameter, so an unset (Nothing) description makes that
    ''' call throw.
    ''' </summary>
    Private _description As String
    Private _locked As Boolean
    Private _visible As Boolean
    Private _owner As String
    Private _archived As Boolean
    ''' <summary>
    ''' _version is the sixteenth and last value WriteProfile sends.
    ''' </summary>
    Private _version As Integer

#End Region    ' Member Variable

#Region " Public Method and Properties..."

    Public Function GetKey() As Integer
        Return _key
    End Function

    Public Sub SetKey(ByVal value As Integer)
        _key = value
    End Sub

    Public Function GetLevel() As Integer
        Return _level
    End Function

    Public Sub SetLevel(ByVal value As Integer)
        _level = value
    End Sub

    Public Function GetAlert() As Boolean
        Return _alert
    End Function

    Public Sub SetAlert(ByVal value As Boolean)
        _alert = value
    End Sub

    Public Function GetDeliveryReport() As Boolean
        Return _deliveryReport
    End Function

    Public Sub SetDeliveryReport(ByVal value As Boolean)
        _deliveryReport = value
    End Sub

    Public Function GetConcatenate() As Boolean
        Return _concatenate
    End Function

    Public Sub SetConcatenate(ByVal value As Boolean)
        _concatenate = value
    End Sub

    Public Function GetCount() As Integer
        Return _count
    End Function

    Public Sub SetCount(ByVal value As Integer)
        _count = value
    End Sub

    Public Function GetCode() As String
        Return _code
    End Function

    Public Sub SetCode(ByVal value As String)
        _code = value
    End Sub

    Public Function GetLabel() As String
        Return _label
    End Function

    Public Sub SetLabel(ByVal value As String)
        _label = value
    End Sub

    Public Function GetTag() As String
        Return _tag
    End Function

    Public Sub SetTag(ByVal value As String)
        _tag = value
    End Sub

    Public Function GetSummary() As String
        Return _summary
    End Function

    Public Sub SetSummary(ByVal value As String)
        _summary = value
    End Sub

    Public Function GetActive() As Boolean
        Return _active
    End Function

    Public Sub SetActive(ByVal value As Boolean)
        _active = value
    End Sub

    Public Function GetRank() As Integer
        Return _rank
    End Function

    Public Sub SetRank(ByVal value As Integer)
        _rank = value
    End Sub

    Public Function GetEnabled() As Boolean
        Return _enabled
    End Function

    Public Sub SetEnabled(ByVal value As Boolean)
        _enabled = value
    End Sub

    Public Function GetDescription() As String
        Return _description
    End Function

    Public Sub SetDescription(ByVal value As String)
        _description = value
    End Sub

    Public Function GetLocked() As Boolean
        Return _locked
    End Function

    Public Sub SetLocked(ByVal value As Boolean)
        _locked = value
    End Sub

    Public Function GetVisible() As Boolean
        Return _visible
    End Function

    Public Sub SetVisible(ByVal value As Boolean)
        _visible = value
    End Sub

    Public Function GetOwner() As String
        Return _owner
    End Function

    Public Sub SetOwner(ByVal value As String)
        _owner = value
    End Sub

    Public Function GetArchived() As Boolean
        Return _archived
    End Function

    Public Sub SetArchived(ByVal value As Boolean)
        _archived = value
    End Sub

    Public Function GetVersion() As Integer
        Return _version
    End Function

    Public Sub SetVersion(ByVal value As Integer)
        _version = value
    End Sub

#End Region    ' Public Methods and Properties

End Class
