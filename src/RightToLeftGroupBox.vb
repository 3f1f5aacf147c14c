''' <summary>
''' A GroupBox with its own right-to-left layout flag, changed through SetRightToLeftLayout. A real
''' change to the flag calls the base right-to-left change handling, and a repeated value does
''' nothing. When CreateParams is read while the flag is set, it adds the layout-RTL and
''' no-inherit-layout extended styles.
''' </summary>
Public NotInheritable Class RightToLeftGroupBox
    Inherits GroupBox


    Private _rightToLeft As Boolean = False
    Public Function IsRightToLeftLayout() As Boolean
        Return _rightToLeft
    End Function 'IsRightToLeftLayout
    Public Sub SetRightToLeftLayout(ByVal bRightToLeft As Boolean)
        If _rightToLeft <> bRightToLeft Then
            _rightToLeft = bRightToLeft
            MyBase.OnRightToLeftChanged(EventArgs.Empty)
        End If
    End Sub 'SetRightToLeftLayout
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            If Me.IsRightToLeftLayout() Then
                cp.ExStyle = cp.ExStyle Or &H400000 Or &H100000 'WS_EX_LAYOUTRTL or WS_EX_NOINHERITLAYOUT
            End If
            Return cp
        End Get
    End Property 'CreateParams
End Class 'RightToLeftGroupBox
