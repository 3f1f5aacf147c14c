''' <summary>
''' Holds one page's values in private fields behind Get/Set method pairs, with no behaviour beyond
''' storage apart from one check. PageRepository reads the getters to build its insert, update and
''' delete parameters. After a successful insert it writes the new id back through SetId. Only
''' SetName validates its input.
''' </summary>
Friend NotInheritable Class PageRecord

#Region " Private Member Variable..."

    Private _id As Integer
    Private _title As String
    Private _body As String
    Private _name As String
    Private _order As Integer
    Private _createdAt As DateTime
    Private _updatedAt As DateTime
    Private _parentId As Integer
    Private _slug As String
    Private _isPublished As Boolean
    Private _isHidden As Boolean
    Private _author As String
    Private _category As String
    Private _notes As String

#End Region    ' Member Variable

#Region " Public Method and Properties..."

    Public Function GetId() As Integer
        Return _id
    End Function

    ''' <summary>
    ''' PageRepository.InsertPage calls this once the insert reports one row; until then _id stays 0
    ''' unless the caller sets it.
    ''' </summary>
    Public Sub SetId(ByVal value As Integer)
        _id = value
    End Sub

    Public Function GetTitle() As String
        Return _title
    End Function

    Public Sub SetTitle(ByVal value As String)
        _title = value
    End Sub

    ''' <summary>
    ''' Fields never set stay Nothing. InsertPage reads GetBody().Length and GetName().Length, so
    ''' body and name must both be set before inserting.
    ''' </summary>
    Public Function GetBody() As String
        Return _body
    End Function

    Public Sub SetBody(ByVal value As String)
        _body = value
    End Sub

    Public Function GetName() As String
        Return _name
    End Function

    Public Sub SetName(ByVal value As String)
        ' An empty name is refused with a DataAccessException whose message comes from
        ' AppHelper.Resources2; a Nothing value fails earlier, with NullReferenceException on
        ' .Length.
        If value.Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411200354)))
        End If
        _name = value
    End Sub

    Public Function GetOrder() As Integer
        Return _order
    End Function

    Public Sub SetOrder(ByVal value As Integer)
        _order = value
    End Sub

    ''' <summary>
    ''' A DateTime field that is never set holds DateTime.MinValue, and that value is what
    ''' InsertPage and UpdatePage send.
    ''' </summary>
    Public Function GetCreatedAt() As DateTime
        Return _createdAt
    End Function

    Public Sub SetCreatedAt(ByVal value As DateTime)
        _createdAt = value
    End Sub

    Public Function GetUpdatedAt() As DateTime
        Return _updatedAt
    End Function

    Public Sub SetUpdatedAt(ByVal value As DateTime)
        _updatedAt = value
    End Sub

    Public Function GetParentId() As Integer
        Return _parentId
    End Function

    Public Sub SetParentId(ByVal value As Integer)
        _parentId = value
    End Sub

    Public Function GetSlug() As String
        Return _slug
    End Function

    Public Sub SetSlug(ByVal value As String)
        _slug = value
    End Sub

    Public Function GetIsPublished() As Boolean
        Return _isPublished
    End Function

    Public Sub SetIsPublished(ByVal value As Boolean)
        _isPublished = value
    End Sub

    Public Function GetIsHidden() As Boolean
        Return _isHidden
    End Function

    Public Sub SetIsHidden(ByVal value As Boolean)
        _isHidden = value
    End Sub

    Public Function GetAuthor() As String
        Return _author
    End Function

    Public Sub SetAuthor(ByVal value As String)
        _author = value
    End Sub

    Public Function GetCategory() As String
        Return _category
    End Function

    Public Sub SetCategory(ByVal value As String)
        _category = value
    End Sub

    Public Function GetNotes() As String
        Return _notes
    End Function

    Public Sub SetNotes(ByVal value As String)
        _notes = value
    End Sub

#End Region    ' Public Methods and Properties

End Class
