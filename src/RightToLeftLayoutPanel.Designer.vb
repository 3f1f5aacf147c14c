Public NotInheritable Class RightToLeftLayoutPanel
    Inherits System.Windows.Forms.Panel

    Public Sub New()
        MyBase.New()
    End Sub

    Private _rtl As Boolean = False
    Public Function GetRightToLeftLayout() As Boolean
        Return _rtl
    End Function
    Public Sub SetRightToLeftLayout(ByVal value As Boolean)
        If _rtl <> value Then
            _rtl = value
            MyBase.OnRightToLeftChanged(EventArgs.Empty)
        End If
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            If GetRightToLeftLayout() Then
                cp.ExStyle = cp.ExStyle Or &H400000 Or &H100000
            End If
            Return cp
        End Get
    End Property
End Class
