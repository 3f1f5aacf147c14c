''' <summary>
''' Collects a licence name, key and licence type, checks the entered key against one derived from
''' the name and type, and stores all three values when they match. The constructor fixes the UI
''' culture and right-to-left layout, and it sets the shared AppHelper.MessageOptions that every
''' message box here passes. Load fills the type list and selects its first entry, which
''' ActivateButton_Click then relies on when it reads SelectedItem. On success the form closes with
''' DialogResult.OK; on an empty field or a key mismatch it stays open.
''' </summary>
Public Class frmUnlock

    Public Sub New()

        ' The UI culture is set before InitializeComponent so that the designer's localized
        ' resources load in AppHelper.DefaultCulture.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(AppHelper.DefaultCulture)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            ' MessageOptions lives in AppHelper, so whichever form is constructed last decides the
            ' options for later message boxes; 0 clears them.
            AppHelper.MessageOptions = MessageBoxOptions.RtlReading Or MessageBoxOptions.RightAlign
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
            Me.RegGroup.SetRightToLeftLayout(True)
            Me.TrialGroup.SetRightToLeftLayout(True)
        Else
            AppHelper.MessageOptions = 0
        End If

    End Sub

    Private Sub BuyNowLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BuyNowLink.LinkClicked
        System.Diagnostics.Process.Start(My.Resources.strFirstRunBuy)
    End Sub

    Private Sub ActivateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateButton.Click
        Dim EncKey As ProfileRecord
        Dim FileMan As ProfileGateway
        Dim strKey As String = String.Empty
        Dim ex As Exception
        Try
            ' The trimmed fields are checked first, so a blank entry returns early with focus on
            ' that field, before any key comparison.
            If Me.LicNameBox.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString("strRegNameRequired"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                Me.LicNameBox.Focus()
                Return
            End If
            If Me.LicKeyBox.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString("strRegKeyRequired"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                Me.LicKeyBox.Focus()
                Return
            End If
            ' ValidateLicKey yields the key expected for this trimmed name and selected type. The
            ' entered key must equal it after trimming.
            strKey = AppHelper.ValidateLicKey(Me.LicNameBox.Text.Trim, Me.LicTypeCombo.SelectedItem.ToString)

            If Me.LicKeyBox.Text.Trim <> strKey Then
                MessageBox.Show(AppHelper.Resources2.GetString("strInvalidLicKey"), AppHelper.Resources2.GetString("strInvalidLicKey_title"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                Return
            End If
            ' The record gets the same trimmed name, key and type that passed the check, and
            ' UpdateMeta then receives it.
            EncKey = New ProfileRecord
            FileMan = New ProfileGateway
            With EncKey
                .SetLabel(Me.LicNameBox.Text.Trim)
                .SetSummary(Me.LicKeyBox.Text.Trim)
                .SetTag(Me.LicTypeCombo.SelectedItem.ToString)
            End With
            FileMan.UpdateMeta(EncKey)
            MessageBox.Show(AppHelper.Resources2.GetString("strRegSuccessMsg").Replace(ProductCode, ProductName), AppHelper.Resources2.GetString("strRegSuccessMsg_title"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex
            AppHelper.AppendLog("Error:" & ex.Message & System.Environment.NewLine & System.Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub frmUnlock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LicTypeCombo.Items.Add(My.Resources.strStandard)
        Me.LicTypeCombo.Items.Add(My.Resources.strStandardRes)
        Me.LicTypeCombo.Items.Add(My.Resources.strPerpetual)
        Me.LicTypeCombo.Items.Add(My.Resources.strPerpetualRes)
        Me.LicTypeCombo.Items.Add(My.Resources.strCorporate)
        Me.LicTypeCombo.Items.Add(My.Resources.strCorporateRes)
        ' Selecting index 0 keeps SelectedItem from being Nothing when ActivateButton_Click calls
        ' ToString on it.
        Me.LicTypeCombo.SelectedIndex = 0
        ' The reseller label stays visible only when the buy link resource contains the
        ' strBuylyNow_Name text.
        If Not My.Resources.strFirstRunBuy.Contains(My.Resources.strBuylyNow_Name) Then
            Me.ResellerLabel.Visible = False
        End If
    End Sub
End Class
